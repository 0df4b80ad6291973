/*
 * Defines the one-way mapping from the EF StatusDomain entity to its transfer object.
 */
using AutoMapper;
namespace Tracker.Helper.Mapper
{
    public class StatusDomainProfile : Profile
    {
        public override string ProfileName
        {
            get { return this.GetType().Name; }
        }

        protected override void Configure()
        {
            AutoMapper.Mapper.CreateMap<Data.EFDAL.Entity.StatusDomain, Data.DataTransfer.StatusDomain>();
        }
    }
}
