using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Data.Entity;
using System.Data.Entity.Core.Objects;
using System.Data.SqlClient;
using System.Text.RegularExpressions;
using Tracker.Data.EFDAL.Entity;
using Tracker.Data.EFDAL.Interfaces;
using Tracker.Data.EFDAL.Interfaces.Entity.Metadata;
using ILog = Tracker.Data.EFDAL.Interfaces.Entity.ILog;
using IObjectAttribute = Tracker.Data.EFDAL.Interfaces.Entity.IObjectAttribute;
using IObjectData = Tracker.Data.EFDAL.Interfaces.Entity.IObjectData;
using IStatusDomain = Tracker.Data.EFDAL.Interfaces.Entity.IStatusDomain;
using ITask = Tracker.Data.EFDAL.Interfaces.Entity.ITask;

using nHydrate.EFCore.DataAccess;

namespace Tracker.Data.EFDAL
{

	/// <summary>
	/// There are no comments for Model in the schema.
	/// </summary>
	[System.CodeDom.Compiler.GeneratedCodeAttribute("nHydrateModelGenerator", "5.1.2")]
	public class DataEntities : ObjectContext, IDataEntities, IContext
	{
		protected ContextStartup _contextStartup = new ContextStartup((string)null);
		// The connection string given to a constructor, for IsValidConnection; null when it came from the configuration.
		private string _connectionString = null;
		private Random _rnd = new Random();

		#region Table Members
		
		protected ObjectSet<Log> _log;
		private Object _lockerlog = new Object();
		
		protected ObjectSet<ObjectAttribute> _objectattribute;
		private Object _lockerobjectattribute = new Object();
		
		protected ObjectSet<ObjectData> _objectdata;
		private Object _lockerobjectdata = new Object();
		
		protected ObjectSet<StatusDomain> _statusdomain;
		private Object _lockerstatusdomain = new Object();
		
		protected ObjectSet<Task> _task;
		private Object _lockertask = new Object();
		#endregion

		#region SeqGuid
		
		private readonly static Dictionary<string, SequentialIdGenerator> _sequentialIdGeneratorCache = new Dictionary<string, SequentialIdGenerator>();
		private static readonly object _seqCacheLock = new Object();
		
		#endregion
		
		/// <summary>
		/// Initializes a new instance of the <see cref="DataEntities" /> class.
		/// </summary>
		public DataEntities() : base(Util.ConvertNormalCS2EFFromConfig("name=DataEntities"), "DataEntities")
		{
			this.CurrentPlatform = Util.GetDefinedPlatform();
			this.OnContextCreated();
		}

		/// <summary>
		/// Initializes a new instance of the <see cref="DataEntities" /> class.
		/// </summary>
		/// <param name="contextStartup">The startup configrations of the context</param>
		public DataEntities(ContextStartup contextStartup) : base(Util.ConvertNormalCS2EFFromConfig("name=DataEntities", contextStartup.CurrentPlatform), "DataEntities")
		{
			this._contextStartup = contextStartup;
			this.CurrentPlatform = contextStartup.CurrentPlatform;
			this.ContextOptions.LazyLoadingEnabled = contextStartup.AllowLazyLoading;
			this.CommandTimeout = contextStartup.CommandTimeout;
			this.OnContextCreated();
		}

	    /// <summary>
	    /// Initializes a new instance of the <see cref="DataEntities" /> class.
	    /// </summary>
	    /// <param name="contextStartup">The startup configrations of the context</param>
	    /// <param name="connectionString">The normal connection string</param>
	    public DataEntities(ContextStartup contextStartup, string connectionString) : base(Util.ConvertNormalCS2EF(connectionString, contextStartup.CurrentPlatform), "DataEntities")
	    {
	        this._contextStartup = contextStartup;
	        this._connectionString = Util.StripEFCS2Normal(connectionString);
	        this.CurrentPlatform = contextStartup.CurrentPlatform;
	        this.ContextOptions.LazyLoadingEnabled = contextStartup.AllowLazyLoading;
	        this.CommandTimeout = contextStartup.CommandTimeout;
	        this.OnContextCreated();
	    }

		/// <summary>
		/// Initializes a new instance of the <see cref="DataEntities" /> class.
		/// </summary>
		public DataEntities(string connectionString) : base(Util.ConvertNormalCS2EF(connectionString), "DataEntities")
		{
			this._connectionString = Util.StripEFCS2Normal(connectionString);
			this.CurrentPlatform = Util.GetDefinedPlatform();
			this.OnContextCreated();
		}

		/// <summary>
		/// Initializes a new instance of the <see cref="DataEntities" /> class.
		/// </summary>
		public DataEntities(System.Data.Entity.Core.EntityClient.EntityConnection connection) : base(connection, "DataEntities")
		{
			this._connectionString = Util.StripEFCS2Normal(connection.ConnectionString);
			this.CurrentPlatform = Util.GetDefinedPlatform();
			this.OnContextCreated();
		}

		/// <summary>
		/// Called after context is generated
		/// </summary>
		private void OnContextCreated()
		{
			//Attach events
			this.ObjectMaterialized += delegate(object sender, ObjectMaterializedEventArgs e)
			{
				var entity = e.Entity as nHydrate.EFCore.DataAccess.IReadOnlyBusinessObject as IEntityWithContext;
				if (entity != null) entity.Context = this;
			};
		}

		/// <summary>
		/// Resets the sequential Guid generator to the specified key/seed.
		/// </summary>
		public static void ResetSequentialGuid(EntityMappingConstants entity, string key, Guid seed)
		{
			if (string.IsNullOrEmpty(key))
				throw new Exception("Invalid key");

			lock (_seqCacheLock)
			{
				var mapKey = entity + "|" + key;
				if (!_sequentialIdGeneratorCache.ContainsKey(mapKey))
					_sequentialIdGeneratorCache.Add(mapKey, new SequentialIdGenerator(seed));
				else
					_sequentialIdGeneratorCache[mapKey].LastValue = seed;
			}
		}

		/// <summary>
		/// Gets a new Guid value from the specified key table and column
		/// </summary>
		public static Guid GetNextSequntialGuid(EntityMappingConstants entity, string key)
		{
			if (string.IsNullOrEmpty(key))
				throw new Exception("Invalid key");

			lock (_seqCacheLock)
			{
				var mapKey = entity + "|" + key;
				if (!_sequentialIdGeneratorCache.ContainsKey(mapKey))
					ResetSequentialGuid(entity, key, Guid.NewGuid());

				return _sequentialIdGeneratorCache[mapKey].NewId();
			}
		}

		/// <summary>
		/// Gets or sets the current platform
		/// </summary>
		public DatabasePlatformConstants CurrentPlatform
		{
			get;
			private set;
		}
/// <summary>
///  
/// </summary>
	public virtual ObjectSet<Log> Log 
	{ 
		get
		{
			lock (_lockerlog)
			{
				if (this._log == null)
				{
					this._log = this.CreateObjectSet<Log>(nameof(Log));
				} 
				return this._log;
			} 
		}
		} 
/// <summary>
///  
/// </summary>
	public virtual ObjectSet<ObjectAttribute> ObjectAttribute 
	{ 
		get
		{
			lock (_lockerobjectattribute)
			{
				if (this._objectattribute == null)
				{
					this._objectattribute = this.CreateObjectSet<ObjectAttribute>(nameof(ObjectAttribute));
				} 
				return this._objectattribute;
			} 
		}
		} 
/// <summary>
///  
/// </summary>
	public virtual ObjectSet<ObjectData> ObjectData 
	{ 
		get
		{
			lock (_lockerobjectdata)
			{
				if (this._objectdata == null)
				{
					this._objectdata = this.CreateObjectSet<ObjectData>(nameof(ObjectData));
				} 
				return this._objectdata;
			} 
		}
		} 
/// <summary>
///  
/// </summary>
	public virtual ObjectSet<StatusDomain> StatusDomain 
	{ 
		get
		{
			lock (_lockerstatusdomain)
			{
				if (this._statusdomain == null)
				{
					this._statusdomain = this.CreateObjectSet<StatusDomain>(nameof(StatusDomain));
				} 
				return this._statusdomain;
			} 
		}
		} 
/// <summary>
///  
/// </summary>
	public virtual ObjectSet<Task> Task 
	{ 
		get
		{
			lock (_lockertask)
			{
				if (this._task == null)
				{
					this._task = this.CreateObjectSet<Task>(nameof(Task));
				} 
				return this._task;
			} 
		}
		} 

		/// <summary>
		/// Adds a new entity to the context
		/// </summary>
		/// <param name="entity">Is an entity of type ILog</param>
		/// <exception cref="ArgumentNullException">Is thrown when the 'entity' parameter is null.</exception>
		public virtual void AddItem(ILog entity)
		{
			if(entity is Log) 
			{
				(entity as Log).CreatedBy = this._contextStartup.Modifer;
				(entity as Log).ModifiedBy = this._contextStartup.Modifer;
			}
			
			base.AddObject(nameof(Log), entity);
		}

		/// <summary>
		/// Adds a new entity to the context
		/// </summary>
		/// <param name="entity">Is an entity of type IObjectAttribute</param>
		/// <exception cref="ArgumentNullException">Is thrown when the 'entity' parameter is null.</exception>
		public virtual void AddItem(IObjectAttribute entity)
		{
			if(entity is ObjectAttribute) 
			{
				(entity as ObjectAttribute).CreatedBy = this._contextStartup.Modifer;
				(entity as ObjectAttribute).ModifiedBy = this._contextStartup.Modifer;
			}
			
			base.AddObject(nameof(ObjectAttribute), entity);
		}

		/// <summary>
		/// Adds a new entity to the context
		/// </summary>
		/// <param name="entity">Is an entity of type IObjectData</param>
		/// <exception cref="ArgumentNullException">Is thrown when the 'entity' parameter is null.</exception>
		public virtual void AddItem(IObjectData entity)
		{
			if(entity is ObjectData) 
			{
				(entity as ObjectData).CreatedBy = this._contextStartup.Modifer;
				(entity as ObjectData).ModifiedBy = this._contextStartup.Modifer;
			}
			
			base.AddObject(nameof(ObjectData), entity);
		}

		/// <summary>
		/// Adds a new entity to the context
		/// </summary>
		/// <param name="entity">Is an entity of type IStatusDomain</param>
		/// <exception cref="ArgumentNullException">Is thrown when the 'entity' parameter is null.</exception>
		public virtual void AddItem(IStatusDomain entity)
		{
			if(entity is StatusDomain) 
			{
				(entity as StatusDomain).CreatedBy = this._contextStartup.Modifer;
				(entity as StatusDomain).ModifiedBy = this._contextStartup.Modifer;
			}
			
			base.AddObject(nameof(StatusDomain), entity);
		}

		/// <summary>
		/// Adds a new entity to the context
		/// </summary>
		/// <param name="entity">Is an entity of type ITask</param>
		/// <exception cref="ArgumentNullException">Is thrown when the 'entity' parameter is null.</exception>
		public virtual void AddItem(ITask entity)
		{
			if(entity is Task) 
			{
				(entity as Task).CreatedBy = this._contextStartup.Modifer;
				(entity as Task).ModifiedBy = this._contextStartup.Modifer;
			}
			
			base.AddObject(nameof(Task), entity);
		}

		/// <summary>
		/// Obsolete method
		/// </summary>
		[Obsolete("This method signature is no longer used. Use the AddItem method.", true)]
		[EditorBrowsable(EditorBrowsableState.Never)] 
		public new void AddObject(string entitySetName, object entity)
		{
			throw new Exception("This method signature is no longer used. Use the AddItem method.");
		}

		/// <summary>
		/// Deletes an entity in the context
		/// </summary>
		/// <param name="entity">Is an entity of type Log</param>
		/// <exception cref="ArgumentNullException">Is thrown when the 'entity' parameter is null.</exception>
		public virtual void DeleteItem(Log entity)
		{
			this.Log.DeleteObject(entity);
		}
		void IDataEntities.DeleteItem(ILog entity)
		{
			if(entity is Log) 
			{
				(entity as Log).CreatedBy = this._contextStartup.Modifer;
				(entity as Log).ModifiedBy = this._contextStartup.Modifer;
			}
			
			base.DeleteObject(entity);
		}

		/// <summary>
		/// Deletes an entity in the context
		/// </summary>
		/// <param name="entity">Is an entity of type ObjectAttribute</param>
		/// <exception cref="ArgumentNullException">Is thrown when the 'entity' parameter is null.</exception>
		public virtual void DeleteItem(ObjectAttribute entity)
		{
			this.ObjectAttribute.DeleteObject(entity);
		}
		void IDataEntities.DeleteItem(IObjectAttribute entity)
		{
			if(entity is ObjectAttribute) 
			{
				(entity as ObjectAttribute).CreatedBy = this._contextStartup.Modifer;
				(entity as ObjectAttribute).ModifiedBy = this._contextStartup.Modifer;
			}
			
			base.DeleteObject(entity);
		}

		/// <summary>
		/// Deletes an entity in the context
		/// </summary>
		/// <param name="entity">Is an entity of type ObjectData</param>
		/// <exception cref="ArgumentNullException">Is thrown when the 'entity' parameter is null.</exception>
		public virtual void DeleteItem(ObjectData entity)
		{
			this.ObjectData.DeleteObject(entity);
		}
		void IDataEntities.DeleteItem(IObjectData entity)
		{
			if(entity is ObjectData) 
			{
				(entity as ObjectData).CreatedBy = this._contextStartup.Modifer;
				(entity as ObjectData).ModifiedBy = this._contextStartup.Modifer;
			}
			
			base.DeleteObject(entity);
		}

		/// <summary>
		/// Deletes an entity in the context
		/// </summary>
		/// <param name="entity">Is an entity of type StatusDomain</param>
		/// <exception cref="ArgumentNullException">Is thrown when the 'entity' parameter is null.</exception>
		public virtual void DeleteItem(StatusDomain entity)
		{
			this.StatusDomain.DeleteObject(entity);
		}
		void IDataEntities.DeleteItem(IStatusDomain entity)
		{
			if(entity is StatusDomain) 
			{
				(entity as StatusDomain).CreatedBy = this._contextStartup.Modifer;
				(entity as StatusDomain).ModifiedBy = this._contextStartup.Modifer;
			}
			
			base.DeleteObject(entity);
		}

		/// <summary>
		/// Deletes an entity in the context
		/// </summary>
		/// <param name="entity">Is an entity of type Task</param>
		/// <exception cref="ArgumentNullException">Is thrown when the 'entity' parameter is null.</exception>
		public virtual void DeleteItem(Task entity)
		{
			this.Task.DeleteObject(entity);
		}
		void IDataEntities.DeleteItem(ITask entity)
		{
			if(entity is Task) 
			{
				(entity as Task).CreatedBy = this._contextStartup.Modifer;
				(entity as Task).ModifiedBy = this._contextStartup.Modifer;
			}
			
			base.DeleteObject(entity);
		}

		[EditorBrowsable(EditorBrowsableState.Never)] 
		[Obsolete("This method signature is no longer used. Use the AddItem method.", true)] 
		public new void DeleteObject(object entity)
		{
			if (entity is Log) this.DeleteItem(entity as Log);
			else if (entity is ObjectAttribute) this.DeleteItem(entity as ObjectAttribute);
			else if (entity is ObjectData) this.DeleteItem(entity as ObjectData);
			else if (entity is StatusDomain) this.DeleteItem(entity as StatusDomain);
			else if (entity is Task) this.DeleteItem(entity as Task);
		}

		#region Connection String

		/// <summary>
		/// Gets the current connection string used by the ObjectContext
		/// </summary>
		internal static string GetConnectionString()
		{
			string connectionString = System.Configuration.ConfigurationManager.ConnectionStrings["DataEntities"].ConnectionString;
			Regex rex = new Regex("provider connection string\\s*=\\s*\"([^\"]*)");
			var match = rex.Match(connectionString);
			var retval = connectionString;
			if (match != null && match.Groups.Count > 1)
			{
				retval = match.Groups[1].Value;
			}
			return retval;
		}

		/// <summary>
		/// Gets the current connection string used by the ObjectContext
		/// </summary>
		private string GetConnString()
		{
			string connectionString = this.Connection.ConnectionString;
			Regex rex = new Regex("provider connection string\\s*=\\s*\"([^\"]*)");
			var match = rex.Match(connectionString);
			var retval = connectionString;
			if (match != null && match.Groups.Count > 1)
			{
				retval = match.Groups[1].Value;
			}
			return retval;
		}
		#endregion

		/// <summary>
			/// Gets the current ContextStartup of the ObjectContext
			/// </summary>
		public ContextStartup ContextStartup
		{
			get { return _contextStartup; }
		}

		IObjectSet<ILog> IDataEntities.Log
		{
			get { return (IObjectSet<ILog>)Log; }
		}
		IObjectSet<IObjectAttribute> IDataEntities.ObjectAttribute
		{
			get { return (IObjectSet<IObjectAttribute>)ObjectAttribute; }
		}
		IObjectSet<IObjectData> IDataEntities.ObjectData
		{
			get { return (IObjectSet<IObjectData>)ObjectData; }
		}
		IObjectSet<IStatusDomain> IDataEntities.StatusDomain
		{
			get { return (IObjectSet<IStatusDomain>)StatusDomain; }
		}
		IObjectSet<ITask> IDataEntities.Task
		{
			get { return (IObjectSet<ITask>)Task; }
		}

		/// <summary>
		/// Gets the version of the model
		/// </summary>
		public virtual string Version
		{
			get { return "0.0.0.0.1"; }
		}

		/// <summary>
		/// Gets the ModelKey for this model
		/// </summary>
		public virtual string ModelKey
		{
			get { return "b4d12e6e-cba8-4126-8d74-25e0ff9b3af8"; }
		}

		/// <summary>
		/// Determines if this context connects to a valid database
		/// </summary>
		/// <returns>True if connection is valid, otherwise false</returns>
		public virtual bool IsValidConnection()
		{
			return this.IsValidConnection(true);
		}

		/// <summary>
		/// Determines if this context connects to a valid database
		/// </summary>
		/// <returns>True if connection is valid, otherwise false</returns>
		public virtual bool IsValidConnection(bool checkVersion)
		{
			var connectionString = _connectionString ?? GetConnectionString();
			if (string.IsNullOrEmpty(connectionString)) return false;

			var id = DataEntities.GetDatabaseExtendedProperty(connectionString, "ModelKey");
			if (string.Compare(this.ModelKey, id, true) != 0) return false;

			if (checkVersion)
			{
				var version = DataEntities.GetDatabaseExtendedProperty(connectionString, "dbVersion");
				if (version != this.Version) return false;
			}

			return true;
		}

		private static string GetDatabaseExtendedProperty(string connectionString, string propertyName)
		{
			return SelectExtendedProperty(connectionString, propertyName, string.Empty, string.Empty, string.Empty);
		}

		private static string SelectExtendedProperty(string connectionString, string property, string user, string table, string parameter)
		{
			string result = string.Empty;
			string userName = string.Empty;
			string userValue = string.Empty;
			string tableName = string.Empty;
			string tableValue = string.Empty;
			string parameterName = string.Empty;
			string parameterValue = string.Empty;

			if (user == string.Empty)
			{
				userName = null;
				userValue = null;
			}
			else
			{
				userName = "user";
				userValue = user;
			}

			if (table == string.Empty)
			{
				tableName = null;
				tableValue = null;
			}
			else
			{
				tableName = "table";
				tableValue = table;
			}

			if (parameter == string.Empty)
			{
				parameterName = null;
				parameterValue = null;
			}
			else
			{
				parameterName = "parameter";
				parameterValue = parameter;
			}

			var cn = new System.Data.SqlClient.SqlConnection();
			System.Data.SqlClient.SqlDataReader rdr = null;
			try
			{
				cn.ConnectionString = connectionString;
				cn.Open();

				var cmd = new System.Data.SqlClient.SqlCommand();
				cmd.CommandText = "SELECT value FROM :" + ":fn_listextendedproperty(@property, @userName, @userValue, @tableName, @tableValue, @parameterName, @parameterValue)";
				cmd.Parameters.AddWithValue("@property", (object)property ?? DBNull.Value);
				cmd.Parameters.AddWithValue("@userName", (object)userName ?? DBNull.Value);
				cmd.Parameters.AddWithValue("@userValue", (object)userValue ?? DBNull.Value);
				cmd.Parameters.AddWithValue("@tableName", (object)tableName ?? DBNull.Value);
				cmd.Parameters.AddWithValue("@tableValue", (object)tableValue ?? DBNull.Value);
				cmd.Parameters.AddWithValue("@parameterName", (object)parameterName ?? DBNull.Value);
				cmd.Parameters.AddWithValue("@parameterValue", (object)parameterValue ?? DBNull.Value);
				cmd.CommandType = CommandType.Text;
				cmd.Connection = cn;

				rdr = cmd.ExecuteReader();
				if (rdr.Read())
				{
					if (rdr[0] != DBNull.Value)
					{
						result = rdr.GetString(0);
					}
				}
			}
			catch (Exception ex)
			{
				throw ex;
			}
			finally
			{
				if (rdr != null) rdr.Close();
				if (cn != null) cn.Close();
			}
			return result;
		}

		public override int SaveChanges(SaveOptions options)
		{
		    var deleteList = this.ObjectStateManager.GetObjectStateEntries(EntityState.Deleted);
            foreach (var item in deleteList)
            {
                var dbItem = item.Entity as IAuditable;
                if (dbItem != null)
                {
                    if (dbItem.IsModifyAuditImplemented && dbItem.ModifiedBy != this.ContextStartup.Modifer)
                    {
	                           SqlConnection conn = null;
	                           try
	                           {
						conn = new SqlConnection(DataEntities.GetConnectionString());
						conn.Open();
	                           }
	                           catch
	                           {
	                               throw;
	                           }
	                           finally
	                           {
	                               if (conn != null && conn.State == ConnectionState.Open) conn.Close();
	                           }
                    }
                }
            }

            var date = DateTime.Now;
            
            
            var addList = this.ObjectStateManager.GetObjectStateEntries(EntityState.Added);
            foreach (var item in addList)
            {
                var dbItem = item.Entity as IAuditable;
                if (dbItem != null)
                {
                    if (dbItem.IsModifyAuditImplemented && dbItem.ModifiedBy != this.ContextStartup.Modifer)
                    {
                        if (dbItem is Log) (dbItem as Log).ResetCreatedBy(this.ContextStartup.Modifer);
                        else if (dbItem is ObjectAttribute) (dbItem as ObjectAttribute).ResetCreatedBy(this.ContextStartup.Modifer);
                        else if (dbItem is ObjectData) (dbItem as ObjectData).ResetCreatedBy(this.ContextStartup.Modifer);
                        else if (dbItem is StatusDomain) (dbItem as StatusDomain).ResetCreatedBy(this.ContextStartup.Modifer);
                        else if (dbItem is Task) (dbItem as Task).ResetCreatedBy(this.ContextStartup.Modifer);
                    }

                    if (dbItem is Log) (dbItem as Log).CreatedDate = date;
                    else if (dbItem is ObjectAttribute) (dbItem as ObjectAttribute).CreatedDate = date;
                    else if (dbItem is ObjectData) (dbItem as ObjectData).CreatedDate = date;
                    else if (dbItem is StatusDomain) (dbItem as StatusDomain).CreatedDate = date;
                    else if (dbItem is Task) (dbItem as Task).CreatedDate = date;
                    
                    if (dbItem is Log) (dbItem as Log).ModifiedDate = date;
                    else if (dbItem is ObjectAttribute) (dbItem as ObjectAttribute).ModifiedDate = date;
                    else if (dbItem is ObjectData) (dbItem as ObjectData).ModifiedDate = date;
                    else if (dbItem is StatusDomain) (dbItem as StatusDomain).ModifiedDate = date;
                    else if (dbItem is Task) (dbItem as Task).ModifiedDate = date;

                    if (CurrentPlatform == DatabasePlatformConstants.MySql)
                    {
                        if (dbItem.IsTimestampAuditImplemented)
                        {
                            if (dbItem is Log) 
                            {
                                (dbItem as Log).Timestamp = new byte[8]
                                {
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                   
                                };
                            }
                            else if (dbItem is ObjectAttribute) 
                            {
                                (dbItem as ObjectAttribute).Timestamp = new byte[8]
                                {
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                   
                                };
                            }
                            else if (dbItem is ObjectData) 
                            {
                                (dbItem as ObjectData).Timestamp = new byte[8]
                                {
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                   
                                };
                            }
                            else if (dbItem is StatusDomain) 
                            {
                                (dbItem as StatusDomain).Timestamp = new byte[8]
                                {
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                   
                                };
                            }
                            else if (dbItem is Task) 
                            {
                                (dbItem as Task).Timestamp = new byte[8]
                                {
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                   
                                };
                            }
                        }
                   }
                }
            } 
            
            var updateList = this.ObjectStateManager.GetObjectStateEntries(EntityState.Modified);
            foreach (var item in updateList)
            {
                var dbItem = item.Entity as IAuditable;
                if (dbItem != null)
                {
                    if (dbItem.IsModifyAuditImplemented && dbItem.ModifiedBy != this.ContextStartup.Modifer)
                    {
                        if (dbItem is Log) (dbItem as Log).ModifiedBy = this.ContextStartup.Modifer;
                        else if (dbItem is ObjectAttribute) (dbItem as ObjectAttribute).ModifiedBy = this.ContextStartup.Modifer;
                        else if (dbItem is ObjectData) (dbItem as ObjectData).ModifiedBy = this.ContextStartup.Modifer;
                        else if (dbItem is StatusDomain) (dbItem as StatusDomain).ModifiedBy = this.ContextStartup.Modifer;
                        else if (dbItem is Task) (dbItem as Task).ModifiedBy = this.ContextStartup.Modifer;
                    }
                    
                    if (CurrentPlatform == DatabasePlatformConstants.MySql)
                    {
                        if (dbItem.IsTimestampAuditImplemented)
                        {
                            if (dbItem is Log) 
                            {
                                (dbItem as Log).Timestamp = new byte[8]
                                {
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                   
                                };
                            }
                            else if (dbItem is ObjectAttribute) 
                            {
                                (dbItem as ObjectAttribute).Timestamp = new byte[8]
                                {
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                   
                                };
                            }
                            else if (dbItem is ObjectData) 
                            {
                                (dbItem as ObjectData).Timestamp = new byte[8]
                                {
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                   
                                };
                            }
                            else if (dbItem is StatusDomain) 
                            {
                                (dbItem as StatusDomain).Timestamp = new byte[8]
                                {
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                   
                                };
                            }
                            else if (dbItem is Task) 
                            {
                                (dbItem as Task).Timestamp = new byte[8]
                                {
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                    (byte) _rnd.Next(0, 256),
                                   
                                };
                            }
                        }
                   }
                    
                    if (dbItem is Log) (dbItem as Log).ModifiedDate = date;
                    else if (dbItem is ObjectAttribute) (dbItem as ObjectAttribute).ModifiedDate = date;
                    else if (dbItem is ObjectData) (dbItem as ObjectData).ModifiedDate = date;
                    else if (dbItem is StatusDomain) (dbItem as StatusDomain).ModifiedDate = date;
                    else if (dbItem is Task) (dbItem as Task).ModifiedDate = date;
                }
            }

            return base.SaveChanges(options);
		}

		#region Metadata

		Enum IContext.GetEntityFromField(Enum field)
		{
			return DataEntities.GetEntityFromField(field);
		}

		object IContext.GetMetaData(Enum entity)
		{
			return DataEntities.GetMetaData((EntityMappingConstants)entity);
		}

		Type IContext.GetFieldType(Enum field)
		{
			return DataEntitiesExtensions.GetFieldType(this, field);
		}

		public static EntityMappingConstants GetEntityFromField(Enum field)
		{
			if (field is Log.FieldNameConstants) return EntityMappingConstants.Log;
			if (field is ObjectAttribute.FieldNameConstants) return EntityMappingConstants.ObjectAttribute;
			if (field is ObjectData.FieldNameConstants) return EntityMappingConstants.ObjectData;
			if (field is StatusDomain.FieldNameConstants) return EntityMappingConstants.StatusDomain;
			if (field is Task.FieldNameConstants) return EntityMappingConstants.Task;
			throw new Exception("Unknown field type!");
		}

		public static IMetadata GetMetaData(EntityMappingConstants table)
		{
			switch (table)
			{
				case EntityMappingConstants.Log: return new LogMetadata();
				case EntityMappingConstants.ObjectAttribute: return new ObjectAttributeMetadata();
				case EntityMappingConstants.ObjectData: return new ObjectDataMetadata();
				case EntityMappingConstants.StatusDomain: return new StatusDomainMetadata();
				case EntityMappingConstants.Task: return new TaskMetadata();
				default: throw new Exception("Entity not found!");
			}

		}

		#endregion

	}
}
