/*
 * Holds one process-wide Windsor container that Configure fills with the data context, task data
 * service and helpers, and that Resolve and Register use afterwards. Configure needs the "tracker"
 * connection string in the application's configuration, so it must run after AppSetting has saved
 * it.
 */
using Castle.Core;
using Castle.Windsor;
using Castle.MicroKernel.Registration;
using Tracker.Services;
using Tracker.Data.EFDAL;
using System.Configuration;

namespace Tracker.Helper
{
    public class CastleWindsor
    {
        private static IWindsorContainer _container = new WindsorContainer();
        
        public static IWindsorContainer Container
        {
            get 
            {
                return CastleWindsor._container;
            }
        }

        public static void Configure()
        {
            // These registrations use Windsor's default singleton lifestyle, so every Resolve of
            // them returns the same instance, unlike the transient Register overloads below.
            Container.Register(
                Component.For<DataEntities>().ImplementedBy<DataEntities>().DependsOn(Castle.MicroKernel.Registration.Parameter.ForKey("connectionString").Eq(ConfigurationManager.ConnectionStrings["tracker"].ConnectionString)), 
                Component.For<ITaskData>().ImplementedBy<TaskData>(),                
                Component.For<CastleWindsor>().ImplementedBy<CastleWindsor>(),
                Component.For<AppSetting>().ImplementedBy<AppSetting>()
            );
        }

        public static T Resolve<T>()
        {
            return _container.Resolve<T>();
        }

        public static void Register<T>() where T : class
        {
            // Transient means each Resolve creates a new T.
            Container.Register(Component.For<T>().ImplementedBy<T>().LifestyleTransient());
        }

        public static void Register<I, T>()
            where I : class
            where T : class, I
        {
            Container.Register(Component.For<I>().ImplementedBy<T>().LifestyleTransient());
        }

    }


}
