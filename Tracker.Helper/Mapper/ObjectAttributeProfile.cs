namespace Tracker.Helper.Mapper
{
    using AutoMapper;

    using Data.DataTransfer;
    using Data.EFDAL.Entity;

    /// <summary>
    /// The object attribute profile.
    /// </summary>
    internal class ObjectAttributeProfile : Profile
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
            // One-way map: entity to transfer object only. A transfer object cannot be mapped back
            // to an entity with this profile.
            Mapper.CreateMap<Data.EFDAL.Entity.ObjectAttribute, Data.DataTransfer.ObjectAttribute>();
        }

        #endregion
    }
}
