/*
 * Defines the one-way mapping from the EF Task entity to the Task transfer object.
 */
using AutoMapper;
namespace Tracker.Helper.Mapper
{
    public class TaskProfile : Profile
    {
        public override string ProfileName
        {
            get { return this.GetType().Name; }
        }

        protected override void Configure()
        {
            AutoMapper.Mapper.CreateMap<Data.EFDAL.Entity.Task, Data.DataTransfer.Task>();
        }
    }

}
