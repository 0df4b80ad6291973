namespace Tracker.Helper.Mapper
{
    using AutoMapper;

    using Data.DataTransfer;
    using Data.EFDAL.Entity;

    /// <summary>
    /// The object data profile.
    /// </summary>
    internal class ObjectDataProfile : Profile
    {
        #region Properties

        /// <summary>
        /// Gets the profile name.
        /// </summary>
        public override string ProfileName
        {
            // Follows the class name, so renaming the class renames the profile.
            get { return this.GetType().Name; }
        }

        #endregion

        #region Methods

        /// <summary>
        /// The configure.
        /// </summary>
        protected override void Configure()
        {
            Mapper.CreateMap<Data.EFDAL.Entity.ObjectData, Data.DataTransfer.ObjectData>();
            // The reverse map lets transfer objects be mapped back to entities, so this is the
            // only profile that maps both ways.
            Mapper.CreateMap<Data.DataTransfer.ObjectData, Data.EFDAL.Entity.ObjectData>();
        }

        #endregion
    }
}
