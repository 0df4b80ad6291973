using System;
using System.Configuration;
using System.Data.Entity.Core.EntityClient;
using System.Data.Entity.Infrastructure.Interception;
using nHydrate.EFCore.DataAccess;

namespace Tracker.Data.EFDAL
{
	/// <summary>
	/// Turns plain connection strings into Entity Framework ones for the platform that the configuration names
	/// (appSettings "DatabasePlatform": SQLServer or MySql; SQLServer when unset).
	/// </summary>
	internal static class Util
	{
		private const string PlatformSetting = "DatabasePlatform";

		static Util()
		{
			// Every context is built through here, so the command fix is in place before the first query.
			DbInterception.Add(new MySqlLikeInterceptor());
		}

		public static DatabasePlatformConstants GetDefinedPlatform()
		{
			DatabasePlatformConstants platform;
			if (Enum.TryParse(ConfigurationManager.AppSettings[PlatformSetting], true, out platform)) return platform;
			return DatabasePlatformConstants.SQLServer;
		}

		public static string ConvertNormalCS2EF(string connectionString)
		{
			return ConvertNormalCS2EF(connectionString, GetDefinedPlatform());
		}

		/// <summary>
		/// An Entity Framework connection string is returned as it is; a plain one gets the model of the platform.
		/// </summary>
		public static string ConvertNormalCS2EF(string connectionString, DatabasePlatformConstants platform)
		{
			if (IsEntityConnectionString(connectionString)) return connectionString;
			var builder = new EntityConnectionStringBuilder();
			// The model files are resources of this assembly. Naming it spares Entity Framework a search through every
			// referenced assembly, which on Mono loads System.Web (referenced by Castle.Windsor), and that drops the
			// application's own configuration (connection strings, appSettings).
			var resources = "res://" + typeof(Util).Assembly.GetName().Name + "/DataEntities.";
			builder.Metadata = resources + "csdl|" + resources + platform + ".ssdl|" + resources + "msl";
			builder.Provider = platform == DatabasePlatformConstants.MySql ? "MySql.Data.MySqlClient" : "System.Data.SqlClient";
			builder.ProviderConnectionString = connectionString;
			return builder.ToString();
		}

		public static string ConvertNormalCS2EFFromConfig(string name)
		{
			return ConvertNormalCS2EFFromConfig(name, GetDefinedPlatform());
		}

		/// <summary>
		/// Reads the connection string that "name=..." points at in the configuration.
		/// </summary>
		public static string ConvertNormalCS2EFFromConfig(string name, DatabasePlatformConstants platform)
		{
			var key = name.StartsWith("name=", StringComparison.OrdinalIgnoreCase) ? name.Substring(5).Trim() : name;
			var setting = ConfigurationManager.ConnectionStrings[key];
			if (setting == null) throw new Exception("The connection string '" + key + "' is not in the configuration.");
			return ConvertNormalCS2EF(setting.ConnectionString, platform);
		}

		/// <summary>
		/// Gives the provider connection string inside an Entity Framework one, or a plain one as it is.
		/// </summary>
		public static string StripEFCS2Normal(string connectionString)
		{
			if (!IsEntityConnectionString(connectionString)) return connectionString;
			return new EntityConnectionStringBuilder(connectionString).ProviderConnectionString;
		}

		private static bool IsEntityConnectionString(string connectionString)
		{
			return connectionString.IndexOf("metadata", StringComparison.OrdinalIgnoreCase) >= 0
				&& connectionString.IndexOf("provider connection string", StringComparison.OrdinalIgnoreCase) >= 0;
		}
	}
}
