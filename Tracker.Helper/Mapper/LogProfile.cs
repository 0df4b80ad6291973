/*
 * Defines the one-way mapping from the EF Log entity to the Log transfer object.
 */
using AutoMapper;
namespace Tracker.Helper.Mapper
{
    public class LogProfile : Profile
    {
        public override string ProfileName
        {
            // Names the profile by its runtime class.
            get { return this.GetType().Name; }
        }

        protected override void Configure()
        {
            AutoMapper.Mapper.CreateMap<Data.EFDAL.Entity.Log, Data.DataTransfer.Log>();
        }
    }
}
