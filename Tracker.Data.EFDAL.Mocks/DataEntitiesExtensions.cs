namespace Tracker.Data.EFDAL.Mocks
{
	using System;
	using System.Linq;
	using System.ComponentModel.DataAnnotations;
	using System.Collections.ObjectModel;
	using System.Data.Objects;
	using Tracker.Data.EFDAL.Mocks.Entity;
	using System.Collections.Generic;

	[System.CodeDom.Compiler.GeneratedCode("nHydrateModelGenerator", "5.1.2")]
	public static class DataEntitiesExtensions {
        #region Include Methods
        /// <summary>
        /// This ObjectQuery extension inludes all data of specified child properties
        /// </summary>
        public static ObjectQuery<global::Tracker.Data.EFDAL.Mocks.Entity.Log> Include(this ObjectQuery<global::Tracker.Data.EFDAL.Mocks.Entity.Log> item, System.Linq.Expressions.Expression<Func<LogInclude, nHydrate.EFCore.DataAccess.IContextInclude>> query)
        {
			var pList = query.Body.ToString().Split('.').ToList();
			pList.RemoveAt(0);
			var path = string.Empty;
			foreach (var p in pList)
			{
				if (!string.IsNullOrEmpty(path)) path = path + ".";
				path = path + p;
				item = item.Include(path);
			}
            return item;
        }
        /// <summary>
        /// This ObjectQuery extension inludes all data of specified child properties
        /// </summary>
        public static ObjectQuery<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute> Include(this ObjectQuery<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute> item, System.Linq.Expressions.Expression<Func<ObjectAttributeInclude, nHydrate.EFCore.DataAccess.IContextInclude>> query)
        {
			var pList = query.Body.ToString().Split('.').ToList();
			pList.RemoveAt(0);
			var path = string.Empty;
			foreach (var p in pList)
			{
				if (!string.IsNullOrEmpty(path)) path = path + ".";
				path = path + p;
				item = item.Include(path);
			}
            return item;
        }
        /// <summary>
        /// This ObjectQuery extension inludes all data of specified child properties
        /// </summary>
        public static ObjectQuery<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData> Include(this ObjectQuery<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData> item, System.Linq.Expressions.Expression<Func<ObjectDataInclude, nHydrate.EFCore.DataAccess.IContextInclude>> query)
        {
			var pList = query.Body.ToString().Split('.').ToList();
			pList.RemoveAt(0);
			var path = string.Empty;
			foreach (var p in pList)
			{
				if (!string.IsNullOrEmpty(path)) path = path + ".";
				path = path + p;
				item = item.Include(path);
			}
            return item;
        }
        /// <summary>
        /// This ObjectQuery extension inludes all data of specified child properties
        /// </summary>
        public static ObjectQuery<global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain> Include(this ObjectQuery<global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain> item, System.Linq.Expressions.Expression<Func<StatusDomainInclude, nHydrate.EFCore.DataAccess.IContextInclude>> query)
        {
			var pList = query.Body.ToString().Split('.').ToList();
			pList.RemoveAt(0);
			var path = string.Empty;
			foreach (var p in pList)
			{
				if (!string.IsNullOrEmpty(path)) path = path + ".";
				path = path + p;
				item = item.Include(path);
			}
            return item;
        }
        /// <summary>
        /// This ObjectQuery extension inludes all data of specified child properties
        /// </summary>
        public static ObjectQuery<global::Tracker.Data.EFDAL.Mocks.Entity.Task> Include(this ObjectQuery<global::Tracker.Data.EFDAL.Mocks.Entity.Task> item, System.Linq.Expressions.Expression<Func<TaskInclude, nHydrate.EFCore.DataAccess.IContextInclude>> query)
        {
			var pList = query.Body.ToString().Split('.').ToList();
			pList.RemoveAt(0);
			var path = string.Empty;
			foreach (var p in pList)
			{
				if (!string.IsNullOrEmpty(path)) path = path + ".";
				path = path + p;
				item = item.Include(path);
			}
            return item;
        }
        #endregion
        #region Field Methods
        public static Type GetFieldType(this global::Tracker.Data.EFDAL.Mocks.DataEntities context, Enum field)
        {
			if (field is global::Tracker.Data.EFDAL.Mocks.Entity.Log.FieldNameConstants) return global::Tracker.Data.EFDAL.Mocks.Entity.Log.GetFieldType((global::Tracker.Data.EFDAL.Mocks.Entity.Log.FieldNameConstants)field);
			if (field is global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute.FieldNameConstants) return global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute.GetFieldType((global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute.FieldNameConstants)field);
			if (field is global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData.FieldNameConstants) return global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData.GetFieldType((global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData.FieldNameConstants)field);
			if (field is global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain.FieldNameConstants) return global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain.GetFieldType((global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain.FieldNameConstants)field);
			if (field is global::Tracker.Data.EFDAL.Mocks.Entity.Task.FieldNameConstants) return global::Tracker.Data.EFDAL.Mocks.Entity.Task.GetFieldType((global::Tracker.Data.EFDAL.Mocks.Entity.Task.FieldNameConstants)field);
            throw new Exception("Unknown field type!");
        }
        public static Tracker.Data.EFDAL.Interfaces.IMetadata GetMetaData(this nHydrate.EFCore.DataAccess.INHEntityObject entity)
        {
            var objMetadata = entity.GetType().GetCustomAttributes(typeof(MetadataTypeAttribute), true).FirstOrDefault();
            if (objMetadata == null) return null;
            var t = ((MetadataTypeAttribute)objMetadata).MetadataClassType;
            if (t == null) return null;
            return Activator.CreateInstance(t) as Tracker.Data.EFDAL.Interfaces.IMetadata;
        }
        public static Type GetEntityType(EntityMappingConstants entityType)
        {
			switch (entityType)
			{
				case EntityMappingConstants.Log:
					return typeof(global::Tracker.Data.EFDAL.Mocks.Entity.Log);
				case EntityMappingConstants.ObjectAttribute:
					return typeof(global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute);
				case EntityMappingConstants.ObjectData:
					return typeof(global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData);
				case EntityMappingConstants.StatusDomain:
					return typeof(global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain);
				case EntityMappingConstants.Task:
					return typeof(global::Tracker.Data.EFDAL.Mocks.Entity.Task);
                default:
                    throw new Exception("Unknown entity type!");
			}
        }
		public static T GetValue<T>(this global::Tracker.Data.EFDAL.Mocks.Entity.Log item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.Log, T>> selector)
		{
			var left = selector.Body.ToString();
			var pList = left.Split('.').ToList();
			if (pList.Count != 2) throw new Exception("Invalid selector");
			var s = pList.Last();
			var fieldName = (global::Tracker.Data.EFDAL.Mocks.Entity.Log.FieldNameConstants)Enum.Parse(
				typeof(global::Tracker.Data.EFDAL.Mocks.Entity.Log.FieldNameConstants), s, true);
			return GetValue<T>(item, fieldName);
		}
		public static T GetValue<T>(this global::Tracker.Data.EFDAL.Mocks.Entity.Log item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.Log, T>> selector, T defaultValue)
		{
			var left = selector.Body.ToString();
			var pList = left.Split('.').ToList();
			if (pList.Count != 2) throw new Exception("Invalid selector");
			var s = pList.Last();
			var fieldName = (global::Tracker.Data.EFDAL.Mocks.Entity.Log.FieldNameConstants)Enum.Parse(
				typeof(global::Tracker.Data.EFDAL.Mocks.Entity.Log.FieldNameConstants), s, true);
			return GetValue<T>(item, fieldName, defaultValue);
		}
		public static T GetValue<T>(this global::Tracker.Data.EFDAL.Mocks.Entity.Log item, global::Tracker.Data.EFDAL.Mocks.Entity.Log.FieldNameConstants field)
		{
			return GetValue<T>(item, field, default(T));
		}
		public static T GetValue<T>(this global::Tracker.Data.EFDAL.Mocks.Entity.Log item, global::Tracker.Data.EFDAL.Mocks.Entity.Log.FieldNameConstants field, T defaultValue)
		{
			var safeTypes = false;
			if (typeof(T) == typeof(System.Boolean)) safeTypes = true;
			else if (typeof(T) == typeof(System.Byte)) safeTypes = true;
			else if (typeof(T) == typeof(System.Char)) safeTypes = true;
			else if (typeof(T) == typeof(System.DateTime)) safeTypes = true;
			else if (typeof(T) == typeof(System.Decimal)) safeTypes = true;
			else if (typeof(T) == typeof(System.Double)) safeTypes = true;
			else if (typeof(T) == typeof(System.Int32)) safeTypes = true;
			else if (typeof(T) == typeof(System.Int64)) safeTypes = true;
			else if (typeof(T) == typeof(System.Single)) safeTypes = true;
			else if (typeof(T) == typeof(string)) safeTypes = true;
			if (!safeTypes) throw new Exception("Cannot convert object to type '" + typeof(T).ToString() + "'!");
			var thisValue = item.GetValue(field, (object)defaultValue);
			if (thisValue == null) return defaultValue;
			if (thisValue is T)
			{
				return (T)thisValue;
			}
			else if (typeof(T) == typeof(System.Boolean))
			{
				return (T)((object)Convert.ToBoolean(thisValue));
			}
			else if (typeof(T) == typeof(System.Byte))
			{
				return (T)((object)Convert.ToByte(thisValue));
			}
			else if (typeof(T) == typeof(System.Char))
			{
				return (T)((object)Convert.ToChar(thisValue));
			}
			else if (typeof(T) == typeof(System.DateTime))
			{
				return (T)((object)Convert.ToDateTime(thisValue));
			}
			else if (typeof(T) == typeof(System.Decimal))
			{
				return (T)((object)Convert.ToDecimal(thisValue));
			}
			else if (typeof(T) == typeof(System.Double))
			{
				return (T)((object)Convert.ToDouble(thisValue));
			}
			else if (typeof(T) == typeof(System.Int32))
			{
				return (T)((object)Convert.ToInt32(thisValue));
			}
			else if (typeof(T) == typeof(System.Int64))
			{
				return (T)((object)Convert.ToInt64(thisValue));
			}
			else if (typeof(T) == typeof(System.Single))
			{
				return (T)((object)Convert.ToSingle(thisValue));
			}
			else if (typeof(T) == typeof(System.String))
			{
				return (T)((object)Convert.ToString(thisValue));
			}
			else throw new Exception("Cannot convert object!");
		}
		public static T GetValue<T>(this global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute, T>> selector)
		{
			var left = selector.Body.ToString();
			var pList = left.Split('.').ToList();
			if (pList.Count != 2) throw new Exception("Invalid selector");
			var s = pList.Last();
			var fieldName = (global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute.FieldNameConstants)Enum.Parse(
				typeof(global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute.FieldNameConstants), s, true);
			return GetValue<T>(item, fieldName);
		}
		public static T GetValue<T>(this global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute, T>> selector, T defaultValue)
		{
			var left = selector.Body.ToString();
			var pList = left.Split('.').ToList();
			if (pList.Count != 2) throw new Exception("Invalid selector");
			var s = pList.Last();
			var fieldName = (global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute.FieldNameConstants)Enum.Parse(
				typeof(global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute.FieldNameConstants), s, true);
			return GetValue<T>(item, fieldName, defaultValue);
		}
		public static T GetValue<T>(this global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute item, global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute.FieldNameConstants field)
		{
			return GetValue<T>(item, field, default(T));
		}
		public static T GetValue<T>(this global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute item, global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute.FieldNameConstants field, T defaultValue)
		{
			var safeTypes = false;
			if (typeof(T) == typeof(System.Boolean)) safeTypes = true;
			else if (typeof(T) == typeof(System.Byte)) safeTypes = true;
			else if (typeof(T) == typeof(System.Char)) safeTypes = true;
			else if (typeof(T) == typeof(System.DateTime)) safeTypes = true;
			else if (typeof(T) == typeof(System.Decimal)) safeTypes = true;
			else if (typeof(T) == typeof(System.Double)) safeTypes = true;
			else if (typeof(T) == typeof(System.Int32)) safeTypes = true;
			else if (typeof(T) == typeof(System.Int64)) safeTypes = true;
			else if (typeof(T) == typeof(System.Single)) safeTypes = true;
			else if (typeof(T) == typeof(string)) safeTypes = true;
			if (!safeTypes) throw new Exception("Cannot convert object to type '" + typeof(T).ToString() + "'!");
			var thisValue = item.GetValue(field, (object)defaultValue);
			if (thisValue == null) return defaultValue;
			if (thisValue is T)
			{
				return (T)thisValue;
			}
			else if (typeof(T) == typeof(System.Boolean))
			{
				return (T)((object)Convert.ToBoolean(thisValue));
			}
			else if (typeof(T) == typeof(System.Byte))
			{
				return (T)((object)Convert.ToByte(thisValue));
			}
			else if (typeof(T) == typeof(System.Char))
			{
				return (T)((object)Convert.ToChar(thisValue));
			}
			else if (typeof(T) == typeof(System.DateTime))
			{
				return (T)((object)Convert.ToDateTime(thisValue));
			}
			else if (typeof(T) == typeof(System.Decimal))
			{
				return (T)((object)Convert.ToDecimal(thisValue));
			}
			else if (typeof(T) == typeof(System.Double))
			{
				return (T)((object)Convert.ToDouble(thisValue));
			}
			else if (typeof(T) == typeof(System.Int32))
			{
				return (T)((object)Convert.ToInt32(thisValue));
			}
			else if (typeof(T) == typeof(System.Int64))
			{
				return (T)((object)Convert.ToInt64(thisValue));
			}
			else if (typeof(T) == typeof(System.Single))
			{
				return (T)((object)Convert.ToSingle(thisValue));
			}
			else if (typeof(T) == typeof(System.String))
			{
				return (T)((object)Convert.ToString(thisValue));
			}
			else throw new Exception("Cannot convert object!");
		}
		public static T GetValue<T>(this global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData, T>> selector)
		{
			var left = selector.Body.ToString();
			var pList = left.Split('.').ToList();
			if (pList.Count != 2) throw new Exception("Invalid selector");
			var s = pList.Last();
			var fieldName = (global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData.FieldNameConstants)Enum.Parse(
				typeof(global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData.FieldNameConstants), s, true);
			return GetValue<T>(item, fieldName);
		}
		public static T GetValue<T>(this global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData, T>> selector, T defaultValue)
		{
			var left = selector.Body.ToString();
			var pList = left.Split('.').ToList();
			if (pList.Count != 2) throw new Exception("Invalid selector");
			var s = pList.Last();
			var fieldName = (global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData.FieldNameConstants)Enum.Parse(
				typeof(global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData.FieldNameConstants), s, true);
			return GetValue<T>(item, fieldName, defaultValue);
		}
		public static T GetValue<T>(this global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData item, global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData.FieldNameConstants field)
		{
			return GetValue<T>(item, field, default(T));
		}
		public static T GetValue<T>(this global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData item, global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData.FieldNameConstants field, T defaultValue)
		{
			var safeTypes = false;
			if (typeof(T) == typeof(System.Boolean)) safeTypes = true;
			else if (typeof(T) == typeof(System.Byte)) safeTypes = true;
			else if (typeof(T) == typeof(System.Char)) safeTypes = true;
			else if (typeof(T) == typeof(System.DateTime)) safeTypes = true;
			else if (typeof(T) == typeof(System.Decimal)) safeTypes = true;
			else if (typeof(T) == typeof(System.Double)) safeTypes = true;
			else if (typeof(T) == typeof(System.Int32)) safeTypes = true;
			else if (typeof(T) == typeof(System.Int64)) safeTypes = true;
			else if (typeof(T) == typeof(System.Single)) safeTypes = true;
			else if (typeof(T) == typeof(string)) safeTypes = true;
			if (!safeTypes) throw new Exception("Cannot convert object to type '" + typeof(T).ToString() + "'!");
			var thisValue = item.GetValue(field, (object)defaultValue);
			if (thisValue == null) return defaultValue;
			if (thisValue is T)
			{
				return (T)thisValue;
			}
			else if (typeof(T) == typeof(System.Boolean))
			{
				return (T)((object)Convert.ToBoolean(thisValue));
			}
			else if (typeof(T) == typeof(System.Byte))
			{
				return (T)((object)Convert.ToByte(thisValue));
			}
			else if (typeof(T) == typeof(System.Char))
			{
				return (T)((object)Convert.ToChar(thisValue));
			}
			else if (typeof(T) == typeof(System.DateTime))
			{
				return (T)((object)Convert.ToDateTime(thisValue));
			}
			else if (typeof(T) == typeof(System.Decimal))
			{
				return (T)((object)Convert.ToDecimal(thisValue));
			}
			else if (typeof(T) == typeof(System.Double))
			{
				return (T)((object)Convert.ToDouble(thisValue));
			}
			else if (typeof(T) == typeof(System.Int32))
			{
				return (T)((object)Convert.ToInt32(thisValue));
			}
			else if (typeof(T) == typeof(System.Int64))
			{
				return (T)((object)Convert.ToInt64(thisValue));
			}
			else if (typeof(T) == typeof(System.Single))
			{
				return (T)((object)Convert.ToSingle(thisValue));
			}
			else if (typeof(T) == typeof(System.String))
			{
				return (T)((object)Convert.ToString(thisValue));
			}
			else throw new Exception("Cannot convert object!");
		}
		public static T GetValue<T>(this global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain, T>> selector)
		{
			var left = selector.Body.ToString();
			var pList = left.Split('.').ToList();
			if (pList.Count != 2) throw new Exception("Invalid selector");
			var s = pList.Last();
			var fieldName = (global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain.FieldNameConstants)Enum.Parse(
				typeof(global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain.FieldNameConstants), s, true);
			return GetValue<T>(item, fieldName);
		}
		public static T GetValue<T>(this global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain, T>> selector, T defaultValue)
		{
			var left = selector.Body.ToString();
			var pList = left.Split('.').ToList();
			if (pList.Count != 2) throw new Exception("Invalid selector");
			var s = pList.Last();
			var fieldName = (global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain.FieldNameConstants)Enum.Parse(
				typeof(global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain.FieldNameConstants), s, true);
			return GetValue<T>(item, fieldName, defaultValue);
		}
		public static T GetValue<T>(this global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain item, global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain.FieldNameConstants field)
		{
			return GetValue<T>(item, field, default(T));
		}
		public static T GetValue<T>(this global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain item, global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain.FieldNameConstants field, T defaultValue)
		{
			var safeTypes = false;
			if (typeof(T) == typeof(System.Boolean)) safeTypes = true;
			else if (typeof(T) == typeof(System.Byte)) safeTypes = true;
			else if (typeof(T) == typeof(System.Char)) safeTypes = true;
			else if (typeof(T) == typeof(System.DateTime)) safeTypes = true;
			else if (typeof(T) == typeof(System.Decimal)) safeTypes = true;
			else if (typeof(T) == typeof(System.Double)) safeTypes = true;
			else if (typeof(T) == typeof(System.Int32)) safeTypes = true;
			else if (typeof(T) == typeof(System.Int64)) safeTypes = true;
			else if (typeof(T) == typeof(System.Single)) safeTypes = true;
			else if (typeof(T) == typeof(string)) safeTypes = true;
			if (!safeTypes) throw new Exception("Cannot convert object to type '" + typeof(T).ToString() + "'!");
			var thisValue = item.GetValue(field, (object)defaultValue);
			if (thisValue == null) return defaultValue;
			if (thisValue is T)
			{
				return (T)thisValue;
			}
			else if (typeof(T) == typeof(System.Boolean))
			{
				return (T)((object)Convert.ToBoolean(thisValue));
			}
			else if (typeof(T) == typeof(System.Byte))
			{
				return (T)((object)Convert.ToByte(thisValue));
			}
			else if (typeof(T) == typeof(System.Char))
			{
				return (T)((object)Convert.ToChar(thisValue));
			}
			else if (typeof(T) == typeof(System.DateTime))
			{
				return (T)((object)Convert.ToDateTime(thisValue));
			}
			else if (typeof(T) == typeof(System.Decimal))
			{
				return (T)((object)Convert.ToDecimal(thisValue));
			}
			else if (typeof(T) == typeof(System.Double))
			{
				return (T)((object)Convert.ToDouble(thisValue));
			}
			else if (typeof(T) == typeof(System.Int32))
			{
				return (T)((object)Convert.ToInt32(thisValue));
			}
			else if (typeof(T) == typeof(System.Int64))
			{
				return (T)((object)Convert.ToInt64(thisValue));
			}
			else if (typeof(T) == typeof(System.Single))
			{
				return (T)((object)Convert.ToSingle(thisValue));
			}
			else if (typeof(T) == typeof(System.String))
			{
				return (T)((object)Convert.ToString(thisValue));
			}
			else throw new Exception("Cannot convert object!");
		}
		public static T GetValue<T>(this global::Tracker.Data.EFDAL.Mocks.Entity.Task item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.Task, T>> selector)
		{
			var left = selector.Body.ToString();
			var pList = left.Split('.').ToList();
			if (pList.Count != 2) throw new Exception("Invalid selector");
			var s = pList.Last();
			var fieldName = (global::Tracker.Data.EFDAL.Mocks.Entity.Task.FieldNameConstants)Enum.Parse(
				typeof(global::Tracker.Data.EFDAL.Mocks.Entity.Task.FieldNameConstants), s, true);
			return GetValue<T>(item, fieldName);
		}
		public static T GetValue<T>(this global::Tracker.Data.EFDAL.Mocks.Entity.Task item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.Task, T>> selector, T defaultValue)
		{
			var left = selector.Body.ToString();
			var pList = left.Split('.').ToList();
			if (pList.Count != 2) throw new Exception("Invalid selector");
			var s = pList.Last();
			var fieldName = (global::Tracker.Data.EFDAL.Mocks.Entity.Task.FieldNameConstants)Enum.Parse(
				typeof(global::Tracker.Data.EFDAL.Mocks.Entity.Task.FieldNameConstants), s, true);
			return GetValue<T>(item, fieldName, defaultValue);
		}
		public static T GetValue<T>(this global::Tracker.Data.EFDAL.Mocks.Entity.Task item, global::Tracker.Data.EFDAL.Mocks.Entity.Task.FieldNameConstants field)
		{
			return GetValue<T>(item, field, default(T));
		}
		public static T GetValue<T>(this global::Tracker.Data.EFDAL.Mocks.Entity.Task item, global::Tracker.Data.EFDAL.Mocks.Entity.Task.FieldNameConstants field, T defaultValue)
		{
			var safeTypes = false;
			if (typeof(T) == typeof(System.Boolean)) safeTypes = true;
			else if (typeof(T) == typeof(System.Byte)) safeTypes = true;
			else if (typeof(T) == typeof(System.Char)) safeTypes = true;
			else if (typeof(T) == typeof(System.DateTime)) safeTypes = true;
			else if (typeof(T) == typeof(System.Decimal)) safeTypes = true;
			else if (typeof(T) == typeof(System.Double)) safeTypes = true;
			else if (typeof(T) == typeof(System.Int32)) safeTypes = true;
			else if (typeof(T) == typeof(System.Int64)) safeTypes = true;
			else if (typeof(T) == typeof(System.Single)) safeTypes = true;
			else if (typeof(T) == typeof(string)) safeTypes = true;
			if (!safeTypes) throw new Exception("Cannot convert object to type '" + typeof(T).ToString() + "'!");
			var thisValue = item.GetValue(field, (object)defaultValue);
			if (thisValue == null) return defaultValue;
			if (thisValue is T)
			{
				return (T)thisValue;
			}
			else if (typeof(T) == typeof(System.Boolean))
			{
				return (T)((object)Convert.ToBoolean(thisValue));
			}
			else if (typeof(T) == typeof(System.Byte))
			{
				return (T)((object)Convert.ToByte(thisValue));
			}
			else if (typeof(T) == typeof(System.Char))
			{
				return (T)((object)Convert.ToChar(thisValue));
			}
			else if (typeof(T) == typeof(System.DateTime))
			{
				return (T)((object)Convert.ToDateTime(thisValue));
			}
			else if (typeof(T) == typeof(System.Decimal))
			{
				return (T)((object)Convert.ToDecimal(thisValue));
			}
			else if (typeof(T) == typeof(System.Double))
			{
				return (T)((object)Convert.ToDouble(thisValue));
			}
			else if (typeof(T) == typeof(System.Int32))
			{
				return (T)((object)Convert.ToInt32(thisValue));
			}
			else if (typeof(T) == typeof(System.Int64))
			{
				return (T)((object)Convert.ToInt64(thisValue));
			}
			else if (typeof(T) == typeof(System.Single))
			{
				return (T)((object)Convert.ToSingle(thisValue));
			}
			else if (typeof(T) == typeof(System.String))
			{
				return (T)((object)Convert.ToString(thisValue));
			}
			else throw new Exception("Cannot convert object!");
		}
		#endregion
		#region Set Methods
		public static void SetValue<TResult>(this global::Tracker.Data.EFDAL.Mocks.Entity.Log item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.Log, TResult>> selector, TResult newValue)
		{
			item.SetValue(selector, newValue, false);
		}
		public static void SetValue<TResult>(this global::Tracker.Data.EFDAL.Mocks.Entity.Log item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.Log, TResult>> selector, TResult newValue, bool fixLength)
		{
			var left = selector.Body.ToString();
			var pList = left.Split('.').ToList();
			if (pList.Count != 2) throw new Exception("Invalid selector");
			var s = pList.Last();
			var fieldName = (global::Tracker.Data.EFDAL.Mocks.Entity.Log.FieldNameConstants)Enum.Parse(typeof(global::Tracker.Data.EFDAL.Mocks.Entity.Log.FieldNameConstants), s, true);
			item.SetValue(fieldName, newValue);
		}

		public static void SetValue<TResult>(this global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute, TResult>> selector, TResult newValue)
		{
			item.SetValue(selector, newValue, false);
		}
		public static void SetValue<TResult>(this global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute, TResult>> selector, TResult newValue, bool fixLength)
		{
			var left = selector.Body.ToString();
			var pList = left.Split('.').ToList();
			if (pList.Count != 2) throw new Exception("Invalid selector");
			var s = pList.Last();
			var fieldName = (global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute.FieldNameConstants)Enum.Parse(typeof(global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute.FieldNameConstants), s, true);
			item.SetValue(fieldName, newValue);
		}

		public static void SetValue<TResult>(this global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData, TResult>> selector, TResult newValue)
		{
			item.SetValue(selector, newValue, false);
		}
		public static void SetValue<TResult>(this global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData, TResult>> selector, TResult newValue, bool fixLength)
		{
			var left = selector.Body.ToString();
			var pList = left.Split('.').ToList();
			if (pList.Count != 2) throw new Exception("Invalid selector");
			var s = pList.Last();
			var fieldName = (global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData.FieldNameConstants)Enum.Parse(typeof(global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData.FieldNameConstants), s, true);
			item.SetValue(fieldName, newValue);
		}

		public static void SetValue<TResult>(this global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain, TResult>> selector, TResult newValue)
		{
			item.SetValue(selector, newValue, false);
		}
		public static void SetValue<TResult>(this global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain, TResult>> selector, TResult newValue, bool fixLength)
		{
			var left = selector.Body.ToString();
			var pList = left.Split('.').ToList();
			if (pList.Count != 2) throw new Exception("Invalid selector");
			var s = pList.Last();
			var fieldName = (global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain.FieldNameConstants)Enum.Parse(typeof(global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain.FieldNameConstants), s, true);
			item.SetValue(fieldName, newValue);
		}

		public static void SetValue<TResult>(this global::Tracker.Data.EFDAL.Mocks.Entity.Task item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.Task, TResult>> selector, TResult newValue)
		{
			item.SetValue(selector, newValue, false);
		}
		public static void SetValue<TResult>(this global::Tracker.Data.EFDAL.Mocks.Entity.Task item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.Task, TResult>> selector, TResult newValue, bool fixLength)
		{
			var left = selector.Body.ToString();
			var pList = left.Split('.').ToList();
			if (pList.Count != 2) throw new Exception("Invalid selector");
			var s = pList.Last();
			var fieldName = (global::Tracker.Data.EFDAL.Mocks.Entity.Task.FieldNameConstants)Enum.Parse(typeof(global::Tracker.Data.EFDAL.Mocks.Entity.Task.FieldNameConstants), s, true);
			item.SetValue(fieldName, newValue);
		}

        #endregion
        #region GetPagedResults Methods
        #region Log

        /// <summary>
        /// Get paging
        /// </summary>
        public static System.Collections.Generic.IEnumerable<global::Tracker.Data.EFDAL.Mocks.Entity.Log> GetPagedResults<TKey>(this ObjectSet<global::Tracker.Data.EFDAL.Mocks.Entity.Log> item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.Log, TKey>> orderBy, nHydrate.EFCore.DataAccess.Paging paging)
        {
            return item.GetPagedResults(x => true, orderBy, true, paging);
        }

        /// <summary>
        /// Get paging
        /// </summary>
        public static System.Collections.Generic.IEnumerable<global::Tracker.Data.EFDAL.Mocks.Entity.Log> GetPagedResults<TKey>(this ObjectSet<global::Tracker.Data.EFDAL.Mocks.Entity.Log> item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.Log, bool>> where, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.Log, TKey>> orderBy, nHydrate.EFCore.DataAccess.Paging paging)
        {
            return item.GetPagedResults(where, orderBy, true, paging);
        }

        /// <summary>
        /// Get paging
        /// </summary>
        public static System.Collections.Generic.IEnumerable<global::Tracker.Data.EFDAL.Mocks.Entity.Log> GetPagedResults<TKey>(this ObjectSet<global::Tracker.Data.EFDAL.Mocks.Entity.Log> item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.Log, TKey>> orderBy, bool orderAscending, nHydrate.EFCore.DataAccess.Paging paging)
        {
            return item.GetPagedResults(x => true, orderBy, orderAscending, paging);
        }

        /// <summary>
        /// Get paging with filter
        /// </summary>		
        public static System.Collections.Generic.IEnumerable<global::Tracker.Data.EFDAL.Mocks.Entity.Log> GetPagedResults<TKey>(this ObjectSet<global::Tracker.Data.EFDAL.Mocks.Entity.Log> item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.Log, bool>> where, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.Log, TKey>> orderBy, bool orderAscending, nHydrate.EFCore.DataAccess.Paging paging)
        {
            //page index
            var pageIndex = paging.PageIndex;

            //page size
            var pageSize = paging.RecordsperPage;

            //parameter check
            if (pageIndex < 1) pageIndex = 1;
            if (pageSize < 1) pageSize = 1;

            //begin query
            paging.RecordCount = item.Count(where);

            //calc page count
            paging.PageCount = paging.RecordCount / pageSize;
            if (paging.RecordCount % pageSize != 0) paging.PageCount = paging.PageCount + 1;

            //where
            var query = item.Where(where);

            //add ordering
            if (orderAscending)
                query = query.OrderBy(orderBy);
            else
                query = query.OrderByDescending(orderBy);

            //perform skip/take
            return query.Skip((pageIndex - 1) * pageSize).Take(pageSize).ToList();
        }

        /// <summary>
        /// Get paging with filter and multiple order expressions
        /// </summary>
        public static System.Collections.Generic.IEnumerable<global::Tracker.Data.EFDAL.Mocks.Entity.Log> GetPagedResults(this ObjectSet<global::Tracker.Data.EFDAL.Mocks.Entity.Log> item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.Log, bool>> where, IEnumerable<nHydrate.EFCore.DataAccess.OrderedWrapper<global::Tracker.Data.EFDAL.Mocks.Entity.Log.FieldNameConstants>> orderByList, nHydrate.EFCore.DataAccess.Paging paging)
        {
            //page index
            var pageIndex = paging.PageIndex;

            //page size
            var pageSize = paging.RecordsperPage;

            //parameter check
            if (pageIndex < 1) pageIndex = 1;
            if (pageSize < 1) pageSize = 1;

            //begin query
            paging.RecordCount = item.Count(where);

            //calc page count
            paging.PageCount = paging.RecordCount / pageSize;
            if (paging.RecordCount % pageSize != 0) paging.PageCount = paging.PageCount + 1;

            //where
            var query = item.Where(where);

            foreach (var o in orderByList)
            {
                switch (o.Field)
                {
				case global::Tracker.Data.EFDAL.Mocks.Entity.Log.FieldNameConstants.Description:
					if (o.Ascending)
						query = query.OrderBy(x => x.Description);
					else
						query = query.OrderByDescending(x => x.Description);
					break;
				case global::Tracker.Data.EFDAL.Mocks.Entity.Log.FieldNameConstants.Hours:
					if (o.Ascending)
						query = query.OrderBy(x => x.Hours);
					else
						query = query.OrderByDescending(x => x.Hours);
					break;
				case global::Tracker.Data.EFDAL.Mocks.Entity.Log.FieldNameConstants.ID:
					if (o.Ascending)
						query = query.OrderBy(x => x.ID);
					else
						query = query.OrderByDescending(x => x.ID);
					break;
				case global::Tracker.Data.EFDAL.Mocks.Entity.Log.FieldNameConstants.Note:
					if (o.Ascending)
						query = query.OrderBy(x => x.Note);
					else
						query = query.OrderByDescending(x => x.Note);
					break;
				case global::Tracker.Data.EFDAL.Mocks.Entity.Log.FieldNameConstants.StatusId:
					if (o.Ascending)
						query = query.OrderBy(x => x.StatusId);
					else
						query = query.OrderByDescending(x => x.StatusId);
					break;
				case global::Tracker.Data.EFDAL.Mocks.Entity.Log.FieldNameConstants.TaskId:
					if (o.Ascending)
						query = query.OrderBy(x => x.TaskId);
					else
						query = query.OrderByDescending(x => x.TaskId);
					break;
				case global::Tracker.Data.EFDAL.Mocks.Entity.Log.FieldNameConstants.UpdateTime:
					if (o.Ascending)
						query = query.OrderBy(x => x.UpdateTime);
					else
						query = query.OrderByDescending(x => x.UpdateTime);
					break;
				case global::Tracker.Data.EFDAL.Mocks.Entity.Log.FieldNameConstants.CreatedDate:
					if (o.Ascending)
						query = query.OrderBy(x => x.CreatedDate);
					else
						query = query.OrderByDescending(x => x.CreatedDate);
					break;
				case global::Tracker.Data.EFDAL.Mocks.Entity.Log.FieldNameConstants.CreatedBy:
					if (o.Ascending)
						query = query.OrderBy(x => x.CreatedBy);
					else
						query = query.OrderByDescending(x => x.CreatedBy);
					break;
				case global::Tracker.Data.EFDAL.Mocks.Entity.Log.FieldNameConstants.ModifiedDate:
					if (o.Ascending)
						query = query.OrderBy(x => x.ModifiedDate);
					else
						query = query.OrderByDescending(x => x.ModifiedDate);
					break;
				case global::Tracker.Data.EFDAL.Mocks.Entity.Log.FieldNameConstants.ModifiedBy:
					if (o.Ascending)
						query = query.OrderBy(x => x.ModifiedBy);
					else
						query = query.OrderByDescending(x => x.ModifiedBy);
					break;
                }
            }

            //perform skip/take
            return query.Skip((pageIndex - 1) * pageSize).Take(pageSize).ToList();

        }

        #endregion
        #region ObjectAttribute

        /// <summary>
        /// Get paging
        /// </summary>
        public static System.Collections.Generic.IEnumerable<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute> GetPagedResults<TKey>(this ObjectSet<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute> item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute, TKey>> orderBy, nHydrate.EFCore.DataAccess.Paging paging)
        {
            return item.GetPagedResults(x => true, orderBy, true, paging);
        }

        /// <summary>
        /// Get paging
        /// </summary>
        public static System.Collections.Generic.IEnumerable<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute> GetPagedResults<TKey>(this ObjectSet<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute> item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute, bool>> where, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute, TKey>> orderBy, nHydrate.EFCore.DataAccess.Paging paging)
        {
            return item.GetPagedResults(where, orderBy, true, paging);
        }

        /// <summary>
        /// Get paging
        /// </summary>
        public static System.Collections.Generic.IEnumerable<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute> GetPagedResults<TKey>(this ObjectSet<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute> item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute, TKey>> orderBy, bool orderAscending, nHydrate.EFCore.DataAccess.Paging paging)
        {
            return item.GetPagedResults(x => true, orderBy, orderAscending, paging);
        }

        /// <summary>
        /// Get paging with filter
        /// </summary>		
        public static System.Collections.Generic.IEnumerable<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute> GetPagedResults<TKey>(this ObjectSet<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute> item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute, bool>> where, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute, TKey>> orderBy, bool orderAscending, nHydrate.EFCore.DataAccess.Paging paging)
        {
            //page index
            var pageIndex = paging.PageIndex;

            //page size
            var pageSize = paging.RecordsperPage;

            //parameter check
            if (pageIndex < 1) pageIndex = 1;
            if (pageSize < 1) pageSize = 1;

            //begin query
            paging.RecordCount = item.Count(where);

            //calc page count
            paging.PageCount = paging.RecordCount / pageSize;
            if (paging.RecordCount % pageSize != 0) paging.PageCount = paging.PageCount + 1;

            //where
            var query = item.Where(where);

            //add ordering
            if (orderAscending)
                query = query.OrderBy(orderBy);
            else
                query = query.OrderByDescending(orderBy);

            //perform skip/take
            return query.Skip((pageIndex - 1) * pageSize).Take(pageSize).ToList();
        }

        /// <summary>
        /// Get paging with filter and multiple order expressions
        /// </summary>
        public static System.Collections.Generic.IEnumerable<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute> GetPagedResults(this ObjectSet<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute> item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute, bool>> where, IEnumerable<nHydrate.EFCore.DataAccess.OrderedWrapper<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute.FieldNameConstants>> orderByList, nHydrate.EFCore.DataAccess.Paging paging)
        {
            //page index
            var pageIndex = paging.PageIndex;

            //page size
            var pageSize = paging.RecordsperPage;

            //parameter check
            if (pageIndex < 1) pageIndex = 1;
            if (pageSize < 1) pageSize = 1;

            //begin query
            paging.RecordCount = item.Count(where);

            //calc page count
            paging.PageCount = paging.RecordCount / pageSize;
            if (paging.RecordCount % pageSize != 0) paging.PageCount = paging.PageCount + 1;

            //where
            var query = item.Where(where);

            foreach (var o in orderByList)
            {
                switch (o.Field)
                {
				case global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute.FieldNameConstants.AttributeName:
					if (o.Ascending)
						query = query.OrderBy(x => x.AttributeName);
					else
						query = query.OrderByDescending(x => x.AttributeName);
					break;
				case global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute.FieldNameConstants.AttributeType:
					if (o.Ascending)
						query = query.OrderBy(x => x.AttributeType);
					else
						query = query.OrderByDescending(x => x.AttributeType);
					break;
				case global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute.FieldNameConstants.ID:
					if (o.Ascending)
						query = query.OrderBy(x => x.ID);
					else
						query = query.OrderByDescending(x => x.ID);
					break;
				case global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute.FieldNameConstants.ObjectName:
					if (o.Ascending)
						query = query.OrderBy(x => x.ObjectName);
					else
						query = query.OrderByDescending(x => x.ObjectName);
					break;
				case global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute.FieldNameConstants.CreatedDate:
					if (o.Ascending)
						query = query.OrderBy(x => x.CreatedDate);
					else
						query = query.OrderByDescending(x => x.CreatedDate);
					break;
				case global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute.FieldNameConstants.CreatedBy:
					if (o.Ascending)
						query = query.OrderBy(x => x.CreatedBy);
					else
						query = query.OrderByDescending(x => x.CreatedBy);
					break;
				case global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute.FieldNameConstants.ModifiedDate:
					if (o.Ascending)
						query = query.OrderBy(x => x.ModifiedDate);
					else
						query = query.OrderByDescending(x => x.ModifiedDate);
					break;
				case global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute.FieldNameConstants.ModifiedBy:
					if (o.Ascending)
						query = query.OrderBy(x => x.ModifiedBy);
					else
						query = query.OrderByDescending(x => x.ModifiedBy);
					break;
                }
            }

            //perform skip/take
            return query.Skip((pageIndex - 1) * pageSize).Take(pageSize).ToList();

        }

        #endregion
        #region ObjectData

        /// <summary>
        /// Get paging
        /// </summary>
        public static System.Collections.Generic.IEnumerable<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData> GetPagedResults<TKey>(this ObjectSet<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData> item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData, TKey>> orderBy, nHydrate.EFCore.DataAccess.Paging paging)
        {
            return item.GetPagedResults(x => true, orderBy, true, paging);
        }

        /// <summary>
        /// Get paging
        /// </summary>
        public static System.Collections.Generic.IEnumerable<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData> GetPagedResults<TKey>(this ObjectSet<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData> item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData, bool>> where, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData, TKey>> orderBy, nHydrate.EFCore.DataAccess.Paging paging)
        {
            return item.GetPagedResults(where, orderBy, true, paging);
        }

        /// <summary>
        /// Get paging
        /// </summary>
        public static System.Collections.Generic.IEnumerable<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData> GetPagedResults<TKey>(this ObjectSet<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData> item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData, TKey>> orderBy, bool orderAscending, nHydrate.EFCore.DataAccess.Paging paging)
        {
            return item.GetPagedResults(x => true, orderBy, orderAscending, paging);
        }

        /// <summary>
        /// Get paging with filter
        /// </summary>		
        public static System.Collections.Generic.IEnumerable<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData> GetPagedResults<TKey>(this ObjectSet<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData> item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData, bool>> where, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData, TKey>> orderBy, bool orderAscending, nHydrate.EFCore.DataAccess.Paging paging)
        {
            //page index
            var pageIndex = paging.PageIndex;

            //page size
            var pageSize = paging.RecordsperPage;

            //parameter check
            if (pageIndex < 1) pageIndex = 1;
            if (pageSize < 1) pageSize = 1;

            //begin query
            paging.RecordCount = item.Count(where);

            //calc page count
            paging.PageCount = paging.RecordCount / pageSize;
            if (paging.RecordCount % pageSize != 0) paging.PageCount = paging.PageCount + 1;

            //where
            var query = item.Where(where);

            //add ordering
            if (orderAscending)
                query = query.OrderBy(orderBy);
            else
                query = query.OrderByDescending(orderBy);

            //perform skip/take
            return query.Skip((pageIndex - 1) * pageSize).Take(pageSize).ToList();
        }

        /// <summary>
        /// Get paging with filter and multiple order expressions
        /// </summary>
        public static System.Collections.Generic.IEnumerable<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData> GetPagedResults(this ObjectSet<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData> item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData, bool>> where, IEnumerable<nHydrate.EFCore.DataAccess.OrderedWrapper<global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData.FieldNameConstants>> orderByList, nHydrate.EFCore.DataAccess.Paging paging)
        {
            //page index
            var pageIndex = paging.PageIndex;

            //page size
            var pageSize = paging.RecordsperPage;

            //parameter check
            if (pageIndex < 1) pageIndex = 1;
            if (pageSize < 1) pageSize = 1;

            //begin query
            paging.RecordCount = item.Count(where);

            //calc page count
            paging.PageCount = paging.RecordCount / pageSize;
            if (paging.RecordCount % pageSize != 0) paging.PageCount = paging.PageCount + 1;

            //where
            var query = item.Where(where);

            foreach (var o in orderByList)
            {
                switch (o.Field)
                {
				case global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData.FieldNameConstants.AttributeId:
					if (o.Ascending)
						query = query.OrderBy(x => x.AttributeId);
					else
						query = query.OrderByDescending(x => x.AttributeId);
					break;
				case global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData.FieldNameConstants.ID:
					if (o.Ascending)
						query = query.OrderBy(x => x.ID);
					else
						query = query.OrderByDescending(x => x.ID);
					break;
				case global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData.FieldNameConstants.Key:
					if (o.Ascending)
						query = query.OrderBy(x => x.Key);
					else
						query = query.OrderByDescending(x => x.Key);
					break;
				case global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData.FieldNameConstants.Value:
					if (o.Ascending)
						query = query.OrderBy(x => x.Value);
					else
						query = query.OrderByDescending(x => x.Value);
					break;
				case global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData.FieldNameConstants.CreatedDate:
					if (o.Ascending)
						query = query.OrderBy(x => x.CreatedDate);
					else
						query = query.OrderByDescending(x => x.CreatedDate);
					break;
				case global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData.FieldNameConstants.CreatedBy:
					if (o.Ascending)
						query = query.OrderBy(x => x.CreatedBy);
					else
						query = query.OrderByDescending(x => x.CreatedBy);
					break;
				case global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData.FieldNameConstants.ModifiedDate:
					if (o.Ascending)
						query = query.OrderBy(x => x.ModifiedDate);
					else
						query = query.OrderByDescending(x => x.ModifiedDate);
					break;
				case global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData.FieldNameConstants.ModifiedBy:
					if (o.Ascending)
						query = query.OrderBy(x => x.ModifiedBy);
					else
						query = query.OrderByDescending(x => x.ModifiedBy);
					break;
                }
            }

            //perform skip/take
            return query.Skip((pageIndex - 1) * pageSize).Take(pageSize).ToList();

        }

        #endregion
        #region StatusDomain

        /// <summary>
        /// Get paging
        /// </summary>
        public static System.Collections.Generic.IEnumerable<global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain> GetPagedResults<TKey>(this ObjectSet<global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain> item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain, TKey>> orderBy, nHydrate.EFCore.DataAccess.Paging paging)
        {
            return item.GetPagedResults(x => true, orderBy, true, paging);
        }

        /// <summary>
        /// Get paging
        /// </summary>
        public static System.Collections.Generic.IEnumerable<global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain> GetPagedResults<TKey>(this ObjectSet<global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain> item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain, bool>> where, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain, TKey>> orderBy, nHydrate.EFCore.DataAccess.Paging paging)
        {
            return item.GetPagedResults(where, orderBy, true, paging);
        }

        /// <summary>
        /// Get paging
        /// </summary>
        public static System.Collections.Generic.IEnumerable<global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain> GetPagedResults<TKey>(this ObjectSet<global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain> item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain, TKey>> orderBy, bool orderAscending, nHydrate.EFCore.DataAccess.Paging paging)
        {
            return item.GetPagedResults(x => true, orderBy, orderAscending, paging);
        }

        /// <summary>
        /// Get paging with filter
        /// </summary>		
        public static System.Collections.Generic.IEnumerable<global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain> GetPagedResults<TKey>(this ObjectSet<global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain> item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain, bool>> where, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain, TKey>> orderBy, bool orderAscending, nHydrate.EFCore.DataAccess.Paging paging)
        {
            //page index
            var pageIndex = paging.PageIndex;

            //page size
            var pageSize = paging.RecordsperPage;

            //parameter check
            if (pageIndex < 1) pageIndex = 1;
            if (pageSize < 1) pageSize = 1;

            //begin query
            paging.RecordCount = item.Count(where);

            //calc page count
            paging.PageCount = paging.RecordCount / pageSize;
            if (paging.RecordCount % pageSize != 0) paging.PageCount = paging.PageCount + 1;

            //where
            var query = item.Where(where);

            //add ordering
            if (orderAscending)
                query = query.OrderBy(orderBy);
            else
                query = query.OrderByDescending(orderBy);

            //perform skip/take
            return query.Skip((pageIndex - 1) * pageSize).Take(pageSize).ToList();
        }

        /// <summary>
        /// Get paging with filter and multiple order expressions
        /// </summary>
        public static System.Collections.Generic.IEnumerable<global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain> GetPagedResults(this ObjectSet<global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain> item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain, bool>> where, IEnumerable<nHydrate.EFCore.DataAccess.OrderedWrapper<global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain.FieldNameConstants>> orderByList, nHydrate.EFCore.DataAccess.Paging paging)
        {
            //page index
            var pageIndex = paging.PageIndex;

            //page size
            var pageSize = paging.RecordsperPage;

            //parameter check
            if (pageIndex < 1) pageIndex = 1;
            if (pageSize < 1) pageSize = 1;

            //begin query
            paging.RecordCount = item.Count(where);

            //calc page count
            paging.PageCount = paging.RecordCount / pageSize;
            if (paging.RecordCount % pageSize != 0) paging.PageCount = paging.PageCount + 1;

            //where
            var query = item.Where(where);

            foreach (var o in orderByList)
            {
                switch (o.Field)
                {
				case global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain.FieldNameConstants.ID:
					if (o.Ascending)
						query = query.OrderBy(x => x.ID);
					else
						query = query.OrderByDescending(x => x.ID);
					break;
				case global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain.FieldNameConstants.Status:
					if (o.Ascending)
						query = query.OrderBy(x => x.Status);
					else
						query = query.OrderByDescending(x => x.Status);
					break;
				case global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain.FieldNameConstants.CreatedDate:
					if (o.Ascending)
						query = query.OrderBy(x => x.CreatedDate);
					else
						query = query.OrderByDescending(x => x.CreatedDate);
					break;
				case global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain.FieldNameConstants.CreatedBy:
					if (o.Ascending)
						query = query.OrderBy(x => x.CreatedBy);
					else
						query = query.OrderByDescending(x => x.CreatedBy);
					break;
				case global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain.FieldNameConstants.ModifiedDate:
					if (o.Ascending)
						query = query.OrderBy(x => x.ModifiedDate);
					else
						query = query.OrderByDescending(x => x.ModifiedDate);
					break;
				case global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain.FieldNameConstants.ModifiedBy:
					if (o.Ascending)
						query = query.OrderBy(x => x.ModifiedBy);
					else
						query = query.OrderByDescending(x => x.ModifiedBy);
					break;
                }
            }

            //perform skip/take
            return query.Skip((pageIndex - 1) * pageSize).Take(pageSize).ToList();

        }

        #endregion
        #region Task

        /// <summary>
        /// Get paging
        /// </summary>
        public static System.Collections.Generic.IEnumerable<global::Tracker.Data.EFDAL.Mocks.Entity.Task> GetPagedResults<TKey>(this ObjectSet<global::Tracker.Data.EFDAL.Mocks.Entity.Task> item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.Task, TKey>> orderBy, nHydrate.EFCore.DataAccess.Paging paging)
        {
            return item.GetPagedResults(x => true, orderBy, true, paging);
        }

        /// <summary>
        /// Get paging
        /// </summary>
        public static System.Collections.Generic.IEnumerable<global::Tracker.Data.EFDAL.Mocks.Entity.Task> GetPagedResults<TKey>(this ObjectSet<global::Tracker.Data.EFDAL.Mocks.Entity.Task> item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.Task, bool>> where, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.Task, TKey>> orderBy, nHydrate.EFCore.DataAccess.Paging paging)
        {
            return item.GetPagedResults(where, orderBy, true, paging);
        }

        /// <summary>
        /// Get paging
        /// </summary>
        public static System.Collections.Generic.IEnumerable<global::Tracker.Data.EFDAL.Mocks.Entity.Task> GetPagedResults<TKey>(this ObjectSet<global::Tracker.Data.EFDAL.Mocks.Entity.Task> item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.Task, TKey>> orderBy, bool orderAscending, nHydrate.EFCore.DataAccess.Paging paging)
        {
            return item.GetPagedResults(x => true, orderBy, orderAscending, paging);
        }

        /// <summary>
        /// Get paging with filter
        /// </summary>		
        public static System.Collections.Generic.IEnumerable<global::Tracker.Data.EFDAL.Mocks.Entity.Task> GetPagedResults<TKey>(this ObjectSet<global::Tracker.Data.EFDAL.Mocks.Entity.Task> item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.Task, bool>> where, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.Task, TKey>> orderBy, bool orderAscending, nHydrate.EFCore.DataAccess.Paging paging)
        {
            //page index
            var pageIndex = paging.PageIndex;

            //page size
            var pageSize = paging.RecordsperPage;

            //parameter check
            if (pageIndex < 1) pageIndex = 1;
            if (pageSize < 1) pageSize = 1;

            //begin query
            paging.RecordCount = item.Count(where);

            //calc page count
            paging.PageCount = paging.RecordCount / pageSize;
            if (paging.RecordCount % pageSize != 0) paging.PageCount = paging.PageCount + 1;

            //where
            var query = item.Where(where);

            //add ordering
            if (orderAscending)
                query = query.OrderBy(orderBy);
            else
                query = query.OrderByDescending(orderBy);

            //perform skip/take
            return query.Skip((pageIndex - 1) * pageSize).Take(pageSize).ToList();
        }

        /// <summary>
        /// Get paging with filter and multiple order expressions
        /// </summary>
        public static System.Collections.Generic.IEnumerable<global::Tracker.Data.EFDAL.Mocks.Entity.Task> GetPagedResults(this ObjectSet<global::Tracker.Data.EFDAL.Mocks.Entity.Task> item, System.Linq.Expressions.Expression<Func<global::Tracker.Data.EFDAL.Mocks.Entity.Task, bool>> where, IEnumerable<nHydrate.EFCore.DataAccess.OrderedWrapper<global::Tracker.Data.EFDAL.Mocks.Entity.Task.FieldNameConstants>> orderByList, nHydrate.EFCore.DataAccess.Paging paging)
        {
            //page index
            var pageIndex = paging.PageIndex;

            //page size
            var pageSize = paging.RecordsperPage;

            //parameter check
            if (pageIndex < 1) pageIndex = 1;
            if (pageSize < 1) pageSize = 1;

            //begin query
            paging.RecordCount = item.Count(where);

            //calc page count
            paging.PageCount = paging.RecordCount / pageSize;
            if (paging.RecordCount % pageSize != 0) paging.PageCount = paging.PageCount + 1;

            //where
            var query = item.Where(where);

            foreach (var o in orderByList)
            {
                switch (o.Field)
                {
				case global::Tracker.Data.EFDAL.Mocks.Entity.Task.FieldNameConstants.Description:
					if (o.Ascending)
						query = query.OrderBy(x => x.Description);
					else
						query = query.OrderByDescending(x => x.Description);
					break;
				case global::Tracker.Data.EFDAL.Mocks.Entity.Task.FieldNameConstants.ID:
					if (o.Ascending)
						query = query.OrderBy(x => x.ID);
					else
						query = query.OrderByDescending(x => x.ID);
					break;
				case global::Tracker.Data.EFDAL.Mocks.Entity.Task.FieldNameConstants.Note:
					if (o.Ascending)
						query = query.OrderBy(x => x.Note);
					else
						query = query.OrderByDescending(x => x.Note);
					break;
				case global::Tracker.Data.EFDAL.Mocks.Entity.Task.FieldNameConstants.StatusId:
					if (o.Ascending)
						query = query.OrderBy(x => x.StatusId);
					else
						query = query.OrderByDescending(x => x.StatusId);
					break;
				case global::Tracker.Data.EFDAL.Mocks.Entity.Task.FieldNameConstants.CreatedDate:
					if (o.Ascending)
						query = query.OrderBy(x => x.CreatedDate);
					else
						query = query.OrderByDescending(x => x.CreatedDate);
					break;
				case global::Tracker.Data.EFDAL.Mocks.Entity.Task.FieldNameConstants.CreatedBy:
					if (o.Ascending)
						query = query.OrderBy(x => x.CreatedBy);
					else
						query = query.OrderByDescending(x => x.CreatedBy);
					break;
				case global::Tracker.Data.EFDAL.Mocks.Entity.Task.FieldNameConstants.ModifiedDate:
					if (o.Ascending)
						query = query.OrderBy(x => x.ModifiedDate);
					else
						query = query.OrderByDescending(x => x.ModifiedDate);
					break;
				case global::Tracker.Data.EFDAL.Mocks.Entity.Task.FieldNameConstants.ModifiedBy:
					if (o.Ascending)
						query = query.OrderBy(x => x.ModifiedBy);
					else
						query = query.OrderByDescending(x => x.ModifiedBy);
					break;
                }
            }

            //perform skip/take
            return query.Skip((pageIndex - 1) * pageSize).Take(pageSize).ToList();

        }

        #endregion

        #endregion
        public static ObservableCollection<T> AsObservable<T>(this IEnumerable<T> list) where T : nHydrate.EFCore.DataAccess.NHEntityObject
        {
            ObservableCollection<T> col = new ObservableCollection<T>();
            foreach (var item in list) col.Add(item);
            return col;
        }
		/// <summary>
		/// This method allows deleting all items in collection at once
		/// Normally you can only delete 1 item at a time
		/// </summary>
		public static void Purge<T>(this System.Data.Objects.DataClasses.EntityCollection<T> list, DataEntities context) where T : nHydrate.EFCore.DataAccess.NHEntityObject
        {
            foreach (var item in list)
            {
				if (item is global::Tracker.Data.EFDAL.Mocks.Entity.Log) context.DeleteItem(item as global::Tracker.Data.EFDAL.Mocks.Entity.Log);
				else if (item is global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute) context.DeleteItem(item as global::Tracker.Data.EFDAL.Mocks.Entity.ObjectAttribute);
				else if (item is global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData) context.DeleteItem(item as global::Tracker.Data.EFDAL.Mocks.Entity.ObjectData);
				else if (item is global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain) context.DeleteItem(item as global::Tracker.Data.EFDAL.Mocks.Entity.StatusDomain);
				else if (item is global::Tracker.Data.EFDAL.Mocks.Entity.Task) context.DeleteItem(item as global::Tracker.Data.EFDAL.Mocks.Entity.Task);
                else throw new Exception("Unknown type");
            }
        }
    }
}
