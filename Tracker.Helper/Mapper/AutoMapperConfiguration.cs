/*
 * Registers every mapping profile with AutoMapper's static Mapper; it must run once before any map
 * between entity and transfer types.
 */
using AutoMapper;
namespace Tracker.Helper.Mapper
{
    public class AutoMapperConfiguration
    {
        public static void Configure()
        {
            AutoMapper.Mapper.AddProfile<TaskProfile>();
            AutoMapper.Mapper.AddProfile<LogProfile>();
            AutoMapper.Mapper.AddProfile<StatusDomainProfile>();
            AutoMapper.Mapper.AddProfile<ObjectAttributeProfile>();
            AutoMapper.Mapper.AddProfile<ObjectDataProfile>();
        }
    }
    
}
