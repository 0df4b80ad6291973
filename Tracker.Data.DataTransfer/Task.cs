/*
 * Lets a task data-transfer object gain extra named properties at run time. Add emits a subclass
 * of the object's own runtime type. Each new property of type T forwards to Get and Set, using its
 * own name as the key. The subclass is cached per type and name set. Add then copies the object's
 * public properties into a fresh instance and points that instance at this object's dictionary
 * before filling it. The other members are data-contract properties and two clone methods that
 * copy four scalar fields.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Reflection;
using System.Reflection.Emit;


namespace Tracker.Data.DataTransfer
{
    using System.ComponentModel;
    using System.ComponentModel.DataAnnotations;
    using System.Runtime.Serialization;
    using Tracker.Data.DataTransfer;
    using Tracker.Data.EFDAL.Interfaces.Entity;
    using Tracker.Data.EFDAL.Interfaces;
    [Serializable]
    [DataContractAttribute()]
    public class Task: ITask, IDTO
    {
        /// <summary>
        /// Built on the first call to Add with a given type T and set of names, and then reused
        /// for calls with the same ones.
        /// </summary>
        static Dictionary<string, Type> ExtendedTypes = new Dictionary<string, Type>();
        /// <summary>
        /// Returns the new instance typed as object, so callers reach the added properties through
        /// reflection or dynamic. Calling Add again on the same object with a name it already
        /// stored throws at dictionary.Add.
        /// </summary>
        public object Add<T>(Dictionary<string, object> fields)
        {
            // For T string and names Priority and Owner, the key is
            // "System.String|Priority|Owner". The same names in another order give a separate key
            // and a separate generated type.
            var typeKey = typeof(T).FullName + "|" + string.Join("|", fields.Keys);
            Type extendedType;
            if (!ExtendedTypes.TryGetValue(typeKey, out extendedType))
            {
                
                AssemblyName assemblyName = new AssemblyName("WindowsFormsApplication3_datagrid");
                AssemblyBuilder assemblyBuilder = AppDomain.CurrentDomain.DefineDynamicAssembly(assemblyName, AssemblyBuilderAccess.Run);
                ModuleBuilder moduleBuilder = assemblyBuilder.DefineDynamicModule("dynamic");
                TypeBuilder typeBuilder = moduleBuilder.DefineType("ExtendedCalss");
                // Deriving from the runtime type lets the generated class inherit Get, Set, the
                // dictionary field and the existing properties, which the copy loop below relies
                // on.
                typeBuilder.SetParent(this.GetType());
                foreach (var item in fields)
                {

                    // Each added property has type T, so all names passed in one call share one
                    // property type.
                    var prop = typeBuilder.DefineProperty(item.Key, PropertyAttributes.HasDefault, typeof(T), Type.EmptyTypes);
                    var getMethodBuilder = typeBuilder.DefineMethod("get_" + item.Key,MethodAttributes.Public,CallingConventions.HasThis,typeof(T),
              Type.EmptyTypes);
                    var getIl = getMethodBuilder.GetILGenerator();
                    getIl.Emit(OpCodes.Ldarg_0);
                    getIl.Emit(OpCodes.Ldstr, item.Key);
                    // The getter pushes this and the property's own name and calls Get<T>. Reading
                    // Priority therefore returns the dictionary entry "Priority" cast to T.
                    getIl.Emit(OpCodes.Callvirt, typeof(Task).GetMethod("Get", BindingFlags.Instance | BindingFlags.Public).MakeGenericMethod(typeof(T)));
                    getIl.Emit(OpCodes.Ret);
                    prop.SetGetMethod(getMethodBuilder);

                    var setMethodBuilder = typeBuilder.DefineMethod("set_" + item.Key, MethodAttributes.Public, CallingConventions.HasThis, 
                        null, new[] { typeof(T) });
                    var setIl = setMethodBuilder.GetILGenerator();
                    setIl.Emit(OpCodes.Ldarg_0);
                    setIl.Emit(OpCodes.Ldstr, item.Key);
                    // The incoming value is the second argument to Set<T>, which replaces only
                    // entries that already exist.
                    setIl.Emit(OpCodes.Ldarg_1);
                    setIl.Emit(OpCodes.Callvirt, typeof(Task).GetMethod("Set", BindingFlags.Instance | BindingFlags.Public).MakeGenericMethod(typeof(T)));
                    setIl.Emit(OpCodes.Ret);
                    prop.SetSetMethod(setMethodBuilder);

                }
               
                
                // The created type is stored before use, so later calls with the same key skip
                // emitting a new type.
                extendedType = ExtendedTypes[typeKey] = typeBuilder.CreateType();
            }

            dynamic extendedClassInstance = Activator.CreateInstance(extendedType);

            // Assigns each public property of this object, including the navigation properties, to
            // the same-named property on the new instance; reference values end up shared.
            var propertyInfos = this.GetType().GetProperties();
            for (int i = 0; i < propertyInfos.Length; i++)
            {
                var pi = propertyInfos[i];
                var targetProperty = extendedClassInstance.GetType().GetProperty(pi.Name, BindingFlags.Instance | BindingFlags.Public | BindingFlags.FlattenHierarchy);
                targetProperty.SetValue(extendedClassInstance, pi.GetValue(this, null), null);
            }
            // The new instance gets this object's dictionary itself. Values added next and later
            // Set calls are therefore visible through both objects.
            extendedClassInstance.dictionary = dictionary;
            foreach (var item in fields)
            {
                dictionary.Add(item.Key, item.Value);
            }
            
            return extendedClassInstance;


           
        }

       

      
        public T Get<T>(string key)
        {
          
                // A missing key throws KeyNotFoundException, and a stored value of another type
                // throws InvalidCastException.
                return (T)dictionary[key];
         
        }

        public void Set<T>(string key, T value)
        {
            // An unknown key throws here; a key holding null can be set like any other.
            if (!dictionary.ContainsKey(key))
                throw new Exception();
                dictionary[key] = value;
           
        }
        /// <summary>
        /// Holds the values behind the generated properties. It has no DataMember attribute, so
        /// these values are left out of the data contract.
        /// </summary>
        Dictionary<string, object> dictionary = new Dictionary<string, object>();

           


        #region Primitive Properties
        [DataMember()]
        [DisplayName("Description")]
        public virtual string Description
        {
            get;
            set;
        }
              
        
        /// <summary>
        /// ReadOnly(true) only marks ID as not editable for designers and grids; the setter still
        /// works, and Add and both clone methods assign it.
        /// </summary>
        [Key()]
        [DataMember()]
        [DisplayName("ID")]
        [ReadOnly(true)]
        public virtual int ID
        {
            get;
            set;
        }
              
        
        [DisplayName("Note")]
        [DataMember()]
        public virtual string Note
        {
            get;
            set;
        }
              
        
        [DataMember()]
        [DisplayName("StatusId")]
        public virtual int StatusId
        {
            get;
            set;
        }
              
        
        [DataMember()]
        public virtual Nullable<System.DateTime> CreatedDate
        {
            get;
            set;
        }
              
        
        [DataMember()]
        public virtual string CreatedBy
        {
            get;
            set;
        }
              
        
        [DataMember()]
        public virtual Nullable<System.DateTime> ModifiedDate
        {
            get;
            set;
        }
              
        
        [DataMember()]
        public virtual string ModifiedBy
        {
            get;
            set;
        }

        #endregion
          #region Navigation Properties
    

          [DataMember()]
          public virtual ICollection<ILog> Task_logLogList
          {
              get;
              set;
          }

          [DataMember()]
          public virtual IStatusDomain Status_taskStatusDomain
          {
              get;
              set;
          }

        #endregion

        #region ICloneable Members

        public virtual object Clone()
        {
            // Copies Description, ID, Note and StatusId only. Dates, creator, modifier, navigation
            // properties and extended values keep their defaults.
            Task clone = new Task();
            
            clone.Description = this.Description;
            clone.ID = this.ID;
            clone.Note = this.Note;
            clone.StatusId = this.StatusId;
            return clone;        
        }

        /// <summary>
        /// Returns a clone of the object
        /// </summary>
        /// <param name="item">The object to clone</param>
        /// <returns>The cloned object as an Task object</returns>
        public static Task Clone(ITask item)
        {
            // Reads the same four values through the ITask interface, so any ITask implementation
            // can be turned into a Task.
            Task clone = new Task();
            
            clone.Description = item.Description;
            clone.ID = item.ID;
            clone.Note = item.Note;
            clone.StatusId = item.StatusId;

            return clone;
        }

        
        #endregion

        public Task()
        {

        }

    }

    
}
