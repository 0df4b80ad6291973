using System;
using Tracker.Data.EFDAL.Entity;
using System.Linq;
using System.Collections.Generic;
using System.Linq.Expressions;
using System.ComponentModel.DataAnnotations;
using System.Collections.ObjectModel;
using Tracker.Data.EFDAL.Interfaces;

namespace Tracker.Data.EFDAL
{
    [System.CodeDom.Compiler.GeneratedCodeAttribute("nHydrateModelGenerator", "5.1.2")]
    public static class DataEntitiesExtensions
    {
		public static System.Data.Entity.Core.Objects.ObjectQuery<Tracker.Data.EFDAL.Entity.Log> Include(this System.Data.Entity.Core.Objects.ObjectQuery<Tracker.Data.EFDAL.Entity.Log> item, Expression<Func<LogInclude, nHydrate.EFCore.DataAccess.IContextInclude>> query)
		{
			var parsed = new List<string>(query.Body.ToString().Split('.'));
			parsed.RemoveAt(0);
			var val = string.Empty;
			foreach (var s in parsed)
			{
				if (!string.IsNullOrEmpty(val))
					val += ".";
				val += s;
				item = item.Include(val);
			}
			return item;
		}
		public static System.Data.Entity.Core.Objects.ObjectQuery<Tracker.Data.EFDAL.Entity.ObjectAttribute> Include(this System.Data.Entity.Core.Objects.ObjectQuery<Tracker.Data.EFDAL.Entity.ObjectAttribute> item, Expression<Func<ObjectAttributeInclude, nHydrate.EFCore.DataAccess.IContextInclude>> query)
		{
			var parsed = new List<string>(query.Body.ToString().Split('.'));
			parsed.RemoveAt(0);
			var val = string.Empty;
			foreach (var s in parsed)
			{
				if (!string.IsNullOrEmpty(val))
					val += ".";
				val += s;
				item = item.Include(val);
			}
			return item;
		}
		public static System.Data.Entity.Core.Objects.ObjectQuery<Tracker.Data.EFDAL.Entity.ObjectData> Include(this System.Data.Entity.Core.Objects.ObjectQuery<Tracker.Data.EFDAL.Entity.ObjectData> item, Expression<Func<ObjectDataInclude, nHydrate.EFCore.DataAccess.IContextInclude>> query)
		{
			var parsed = new List<string>(query.Body.ToString().Split('.'));
			parsed.RemoveAt(0);
			var val = string.Empty;
			foreach (var s in parsed)
			{
				if (!string.IsNullOrEmpty(val))
					val += ".";
				val += s;
				item = item.Include(val);
			}
			return item;
		}
		public static System.Data.Entity.Core.Objects.ObjectQuery<Tracker.Data.EFDAL.Entity.StatusDomain> Include(this System.Data.Entity.Core.Objects.ObjectQuery<Tracker.Data.EFDAL.Entity.StatusDomain> item, Expression<Func<StatusDomainInclude, nHydrate.EFCore.DataAccess.IContextInclude>> query)
		{
			var parsed = new List<string>(query.Body.ToString().Split('.'));
			parsed.RemoveAt(0);
			var val = string.Empty;
			foreach (var s in parsed)
			{
				if (!string.IsNullOrEmpty(val))
					val += ".";
				val += s;
				item = item.Include(val);
			}
			return item;
		}
		public static System.Data.Entity.Core.Objects.ObjectQuery<Tracker.Data.EFDAL.Entity.Task> Include(this System.Data.Entity.Core.Objects.ObjectQuery<Tracker.Data.EFDAL.Entity.Task> item, Expression<Func<TaskInclude, nHydrate.EFCore.DataAccess.IContextInclude>> query)
		{
			var parsed = new List<string>(query.Body.ToString().Split('.'));
			parsed.RemoveAt(0);
			var val = string.Empty;
			foreach (var s in parsed)
			{
				if (!string.IsNullOrEmpty(val))
					val += ".";
				val += s;
				item = item.Include(val);
			}
			return item;
		}
        public static Type GetFieldType(this DataEntities context, Enum field)
        {
            if (field is Tracker.Data.EFDAL.Entity.Log.FieldNameConstants) return Tracker.Data.EFDAL.Entity.Log.GetFieldType((Tracker.Data.EFDAL.Entity.Log.FieldNameConstants)field);
            if (field is Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants) return Tracker.Data.EFDAL.Entity.ObjectAttribute.GetFieldType((Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants)field);
            if (field is Tracker.Data.EFDAL.Entity.ObjectData.FieldNameConstants) return Tracker.Data.EFDAL.Entity.ObjectData.GetFieldType((Tracker.Data.EFDAL.Entity.ObjectData.FieldNameConstants)field);
            if (field is Tracker.Data.EFDAL.Entity.StatusDomain.FieldNameConstants) return Tracker.Data.EFDAL.Entity.StatusDomain.GetFieldType((Tracker.Data.EFDAL.Entity.StatusDomain.FieldNameConstants)field);
            if (field is Tracker.Data.EFDAL.Entity.Task.FieldNameConstants) return Tracker.Data.EFDAL.Entity.Task.GetFieldType((Tracker.Data.EFDAL.Entity.Task.FieldNameConstants)field);
            throw new Exception("Unknown field type!");
        }
		public static IMetadata GetMetaData(this nHydrate.EFCore.DataAccess.INHEntityObject entity)
		{
			var attrib = entity.GetType().GetCustomAttributes(typeof(MetadataTypeAttribute), true).FirstOrDefault();
			if (attrib == null)
				return null;

			var type = (attrib as MetadataTypeAttribute).MetadataClassType;
			if (type == null)
				return null;

			return Activator.CreateInstance(type) as IMetadata;
		}
		public static System.Type GetEntityType(EntityMappingConstants entityType)
		{
			switch (entityType)
			{
				case EntityMappingConstants.Log:
					return typeof(Tracker.Data.EFDAL.Entity.Log);
				case EntityMappingConstants.ObjectAttribute:
					return typeof(Tracker.Data.EFDAL.Entity.ObjectAttribute);
				case EntityMappingConstants.ObjectData:
					return typeof(Tracker.Data.EFDAL.Entity.ObjectData);
				case EntityMappingConstants.StatusDomain:
					return typeof(Tracker.Data.EFDAL.Entity.StatusDomain);
				case EntityMappingConstants.Task:
					return typeof(Tracker.Data.EFDAL.Entity.Task);
				default:
					throw new Exception("Unknown entity type!");
			}
		}
		/// <summary>
		/// Gets the value of a field or navigation property
		/// </summary>
		public static T GetValue<T>(this Tracker.Data.EFDAL.Entity.Log item, Expression<Func<Tracker.Data.EFDAL.Entity.Log, T>> selector)
		{
			var expstring = selector.Body.ToString();
			var parsed = expstring.Split('.');
			if (parsed.Length != 2) throw new Exception("Invalid selector");
			var val = parsed.Last();
			var e = (Tracker.Data.EFDAL.Entity.Log.FieldNameConstants)Enum.Parse(typeof(Tracker.Data.EFDAL.Entity.Log.FieldNameConstants), val, true);
			return GetValue<T>(item, e);
		}
		/// <summary>
		/// Gets the value of a field or navigation property
		/// </summary>
		public static T GetValue<T>(this Tracker.Data.EFDAL.Entity.Log item, Expression<Func<Tracker.Data.EFDAL.Entity.Log, T>> selector, T defaultValue)
		{
			var expstring = selector.Body.ToString();
			var parsed = expstring.Split('.');
			if (parsed.Length != 2) throw new Exception("Invalid selector");
			var val = parsed.Last();
			var e = (Tracker.Data.EFDAL.Entity.Log.FieldNameConstants)Enum.Parse(typeof(Tracker.Data.EFDAL.Entity.Log.FieldNameConstants), val, true);
			return GetValue<T>(item, e, defaultValue);
		}
		/// <summary>
		/// Gets the value from a field
		/// </summary>
		public static T GetValue<T>(this Tracker.Data.EFDAL.Entity.Log item, Tracker.Data.EFDAL.Entity.Log.FieldNameConstants field)
		{
			return GetValue<T>(item, field, default(T));
		}
		/// <summary>
		/// Gets the value from a field
		/// </summary>
		public static T GetValue<T>(this Tracker.Data.EFDAL.Entity.Log item, Tracker.Data.EFDAL.Entity.Log.FieldNameConstants field, T defaultValue)
		{
			bool ok = false;
			if (typeof(T) == typeof(bool)) ok = true;
			if (typeof(T) == typeof(byte)) ok = true;
			if (typeof(T) == typeof(char)) ok = true;
			if (typeof(T) == typeof(System.DateTime)) ok = true;
			if (typeof(T) == typeof(decimal)) ok = true;
			if (typeof(T) == typeof(double)) ok = true;
			if (typeof(T) == typeof(Int32)) ok = true;
			if (typeof(T) == typeof(Int64)) ok = true;
			if (typeof(T) == typeof(Single)) ok = true;
			if (typeof(T) == typeof(string)) ok = true;
			if (!ok) throw new Exception("Cannot convert object to type '" + typeof(T).ToString() + "'!");
			var val = item.GetValue(field, defaultValue);
			if (val == null) return defaultValue;
			if (val is T) return (T)val;
			if (typeof(T) == typeof(bool)) return (T)(object)Convert.ToBoolean(val);
			if (typeof(T) == typeof(byte)) return (T)(object)Convert.ToByte(val);
			if (typeof(T) == typeof(char)) return (T)(object)Convert.ToChar(val);
			if (typeof(T) == typeof(System.DateTime)) return (T)(object)Convert.ToDateTime(val);
			if (typeof(T) == typeof(decimal)) return (T)(object)Convert.ToDecimal(val);
			if (typeof(T) == typeof(double)) return (T)(object)Convert.ToDouble(val);
			if (typeof(T) == typeof(Int32)) return (T)(object)Convert.ToInt32(val);
			if (typeof(T) == typeof(Int64)) return (T)(object)Convert.ToInt64(val);
			if (typeof(T) == typeof(Single)) return (T)(object)Convert.ToSingle(val);
			if (typeof(T) == typeof(string)) return (T)(object)Convert.ToString(val);
			throw new Exception("Cannot convert object!");
		}
		
		/// <summary>
		/// Gets the value of a field or navigation property
		/// </summary>
		public static T GetValue<T>(this Tracker.Data.EFDAL.Entity.ObjectAttribute item, Expression<Func<Tracker.Data.EFDAL.Entity.ObjectAttribute, T>> selector)
		{
			var expstring = selector.Body.ToString();
			var parsed = expstring.Split('.');
			if (parsed.Length != 2) throw new Exception("Invalid selector");
			var val = parsed.Last();
			var e = (Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants)Enum.Parse(typeof(Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants), val, true);
			return GetValue<T>(item, e);
		}
		/// <summary>
		/// Gets the value of a field or navigation property
		/// </summary>
		public static T GetValue<T>(this Tracker.Data.EFDAL.Entity.ObjectAttribute item, Expression<Func<Tracker.Data.EFDAL.Entity.ObjectAttribute, T>> selector, T defaultValue)
		{
			var expstring = selector.Body.ToString();
			var parsed = expstring.Split('.');
			if (parsed.Length != 2) throw new Exception("Invalid selector");
			var val = parsed.Last();
			var e = (Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants)Enum.Parse(typeof(Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants), val, true);
			return GetValue<T>(item, e, defaultValue);
		}
		/// <summary>
		/// Gets the value from a field
		/// </summary>
		public static T GetValue<T>(this Tracker.Data.EFDAL.Entity.ObjectAttribute item, Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants field)
		{
			return GetValue<T>(item, field, default(T));
		}
		/// <summary>
		/// Gets the value from a field
		/// </summary>
		public static T GetValue<T>(this Tracker.Data.EFDAL.Entity.ObjectAttribute item, Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants field, T defaultValue)
		{
			bool ok = false;
			if (typeof(T) == typeof(bool)) ok = true;
			if (typeof(T) == typeof(byte)) ok = true;
			if (typeof(T) == typeof(char)) ok = true;
			if (typeof(T) == typeof(System.DateTime)) ok = true;
			if (typeof(T) == typeof(decimal)) ok = true;
			if (typeof(T) == typeof(double)) ok = true;
			if (typeof(T) == typeof(Int32)) ok = true;
			if (typeof(T) == typeof(Int64)) ok = true;
			if (typeof(T) == typeof(Single)) ok = true;
			if (typeof(T) == typeof(string)) ok = true;
			if (!ok) throw new Exception("Cannot convert object to type '" + typeof(T).ToString() + "'!");
			var val = item.GetValue(field, defaultValue);
			if (val == null) return defaultValue;
			if (val is T) return (T)val;
			if (typeof(T) == typeof(bool)) return (T)(object)Convert.ToBoolean(val);
			if (typeof(T) == typeof(byte)) return (T)(object)Convert.ToByte(val);
			if (typeof(T) == typeof(char)) return (T)(object)Convert.ToChar(val);
			if (typeof(T) == typeof(System.DateTime)) return (T)(object)Convert.ToDateTime(val);
			if (typeof(T) == typeof(decimal)) return (T)(object)Convert.ToDecimal(val);
			if (typeof(T) == typeof(double)) return (T)(object)Convert.ToDouble(val);
			if (typeof(T) == typeof(Int32)) return (T)(object)Convert.ToInt32(val);
			if (typeof(T) == typeof(Int64)) return (T)(object)Convert.ToInt64(val);
			if (typeof(T) == typeof(Single)) return (T)(object)Convert.ToSingle(val);
			if (typeof(T) == typeof(string)) return (T)(object)Convert.ToString(val);
			throw new Exception("Cannot convert object!");
		}
		
		/// <summary>
		/// Gets the value of a field or navigation property
		/// </summary>
		public static T GetValue<T>(this Tracker.Data.EFDAL.Entity.ObjectData item, Expression<Func<Tracker.Data.EFDAL.Entity.ObjectData, T>> selector)
		{
			var expstring = selector.Body.ToString();
			var parsed = expstring.Split('.');
			if (parsed.Length != 2) throw new Exception("Invalid selector");
			var val = parsed.Last();
			var e = (Tracker.Data.EFDAL.Entity.ObjectData.FieldNameConstants)Enum.Parse(typeof(Tracker.Data.EFDAL.Entity.ObjectData.FieldNameConstants), val, true);
			return GetValue<T>(item, e);
		}
		/// <summary>
		/// Gets the value of a field or navigation property
		/// </summary>
		public static T GetValue<T>(this Tracker.Data.EFDAL.Entity.ObjectData item, Expression<Func<Tracker.Data.EFDAL.Entity.ObjectData, T>> selector, T defaultValue)
		{
			var expstring = selector.Body.ToString();
			var parsed = expstring.Split('.');
			if (parsed.Length != 2) throw new Exception("Invalid selector");
			var val = parsed.Last();
			var e = (Tracker.Data.EFDAL.Entity.ObjectData.FieldNameConstants)Enum.Parse(typeof(Tracker.Data.EFDAL.Entity.ObjectData.FieldNameConstants), val, true);
			return GetValue<T>(item, e, defaultValue);
		}
		/// <summary>
		/// Gets the value from a field
		/// </summary>
		public static T GetValue<T>(this Tracker.Data.EFDAL.Entity.ObjectData item, Tracker.Data.EFDAL.Entity.ObjectData.FieldNameConstants field)
		{
			return GetValue<T>(item, field, default(T));
		}
		/// <summary>
		/// Gets the value from a field
		/// </summary>
		public static T GetValue<T>(this Tracker.Data.EFDAL.Entity.ObjectData item, Tracker.Data.EFDAL.Entity.ObjectData.FieldNameConstants field, T defaultValue)
		{
			bool ok = false;
			if (typeof(T) == typeof(bool)) ok = true;
			if (typeof(T) == typeof(byte)) ok = true;
			if (typeof(T) == typeof(char)) ok = true;
			if (typeof(T) == typeof(System.DateTime)) ok = true;
			if (typeof(T) == typeof(decimal)) ok = true;
			if (typeof(T) == typeof(double)) ok = true;
			if (typeof(T) == typeof(Int32)) ok = true;
			if (typeof(T) == typeof(Int64)) ok = true;
			if (typeof(T) == typeof(Single)) ok = true;
			if (typeof(T) == typeof(string)) ok = true;
			if (!ok) throw new Exception("Cannot convert object to type '" + typeof(T).ToString() + "'!");
			var val = item.GetValue(field, defaultValue);
			if (val == null) return defaultValue;
			if (val is T) return (T)val;
			if (typeof(T) == typeof(bool)) return (T)(object)Convert.ToBoolean(val);
			if (typeof(T) == typeof(byte)) return (T)(object)Convert.ToByte(val);
			if (typeof(T) == typeof(char)) return (T)(object)Convert.ToChar(val);
			if (typeof(T) == typeof(System.DateTime)) return (T)(object)Convert.ToDateTime(val);
			if (typeof(T) == typeof(decimal)) return (T)(object)Convert.ToDecimal(val);
			if (typeof(T) == typeof(double)) return (T)(object)Convert.ToDouble(val);
			if (typeof(T) == typeof(Int32)) return (T)(object)Convert.ToInt32(val);
			if (typeof(T) == typeof(Int64)) return (T)(object)Convert.ToInt64(val);
			if (typeof(T) == typeof(Single)) return (T)(object)Convert.ToSingle(val);
			if (typeof(T) == typeof(string)) return (T)(object)Convert.ToString(val);
			throw new Exception("Cannot convert object!");
		}
		
		/// <summary>
		/// Gets the value of a field or navigation property
		/// </summary>
		public static T GetValue<T>(this Tracker.Data.EFDAL.Entity.StatusDomain item, Expression<Func<Tracker.Data.EFDAL.Entity.StatusDomain, T>> selector)
		{
			var expstring = selector.Body.ToString();
			var parsed = expstring.Split('.');
			if (parsed.Length != 2) throw new Exception("Invalid selector");
			var val = parsed.Last();
			var e = (Tracker.Data.EFDAL.Entity.StatusDomain.FieldNameConstants)Enum.Parse(typeof(Tracker.Data.EFDAL.Entity.StatusDomain.FieldNameConstants), val, true);
			return GetValue<T>(item, e);
		}
		/// <summary>
		/// Gets the value of a field or navigation property
		/// </summary>
		public static T GetValue<T>(this Tracker.Data.EFDAL.Entity.StatusDomain item, Expression<Func<Tracker.Data.EFDAL.Entity.StatusDomain, T>> selector, T defaultValue)
		{
			var expstring = selector.Body.ToString();
			var parsed = expstring.Split('.');
			if (parsed.Length != 2) throw new Exception("Invalid selector");
			var val = parsed.Last();
			var e = (Tracker.Data.EFDAL.Entity.StatusDomain.FieldNameConstants)Enum.Parse(typeof(Tracker.Data.EFDAL.Entity.StatusDomain.FieldNameConstants), val, true);
			return GetValue<T>(item, e, defaultValue);
		}
		/// <summary>
		/// Gets the value from a field
		/// </summary>
		public static T GetValue<T>(this Tracker.Data.EFDAL.Entity.StatusDomain item, Tracker.Data.EFDAL.Entity.StatusDomain.FieldNameConstants field)
		{
			return GetValue<T>(item, field, default(T));
		}
		/// <summary>
		/// Gets the value from a field
		/// </summary>
		public static T GetValue<T>(this Tracker.Data.EFDAL.Entity.StatusDomain item, Tracker.Data.EFDAL.Entity.StatusDomain.FieldNameConstants field, T defaultValue)
		{
			bool ok = false;
			if (typeof(T) == typeof(bool)) ok = true;
			if (typeof(T) == typeof(byte)) ok = true;
			if (typeof(T) == typeof(char)) ok = true;
			if (typeof(T) == typeof(System.DateTime)) ok = true;
			if (typeof(T) == typeof(decimal)) ok = true;
			if (typeof(T) == typeof(double)) ok = true;
			if (typeof(T) == typeof(Int32)) ok = true;
			if (typeof(T) == typeof(Int64)) ok = true;
			if (typeof(T) == typeof(Single)) ok = true;
			if (typeof(T) == typeof(string)) ok = true;
			if (!ok) throw new Exception("Cannot convert object to type '" + typeof(T).ToString() + "'!");
			var val = item.GetValue(field, defaultValue);
			if (val == null) return defaultValue;
			if (val is T) return (T)val;
			if (typeof(T) == typeof(bool)) return (T)(object)Convert.ToBoolean(val);
			if (typeof(T) == typeof(byte)) return (T)(object)Convert.ToByte(val);
			if (typeof(T) == typeof(char)) return (T)(object)Convert.ToChar(val);
			if (typeof(T) == typeof(System.DateTime)) return (T)(object)Convert.ToDateTime(val);
			if (typeof(T) == typeof(decimal)) return (T)(object)Convert.ToDecimal(val);
			if (typeof(T) == typeof(double)) return (T)(object)Convert.ToDouble(val);
			if (typeof(T) == typeof(Int32)) return (T)(object)Convert.ToInt32(val);
			if (typeof(T) == typeof(Int64)) return (T)(object)Convert.ToInt64(val);
			if (typeof(T) == typeof(Single)) return (T)(object)Convert.ToSingle(val);
			if (typeof(T) == typeof(string)) return (T)(object)Convert.ToString(val);
			throw new Exception("Cannot convert object!");
		}
		
		/// <summary>
		/// Gets the value of a field or navigation property
		/// </summary>
		public static T GetValue<T>(this Tracker.Data.EFDAL.Entity.Task item, Expression<Func<Tracker.Data.EFDAL.Entity.Task, T>> selector)
		{
			var expstring = selector.Body.ToString();
			var parsed = expstring.Split('.');
			if (parsed.Length != 2) throw new Exception("Invalid selector");
			var val = parsed.Last();
			var e = (Tracker.Data.EFDAL.Entity.Task.FieldNameConstants)Enum.Parse(typeof(Tracker.Data.EFDAL.Entity.Task.FieldNameConstants), val, true);
			return GetValue<T>(item, e);
		}
		/// <summary>
		/// Gets the value of a field or navigation property
		/// </summary>
		public static T GetValue<T>(this Tracker.Data.EFDAL.Entity.Task item, Expression<Func<Tracker.Data.EFDAL.Entity.Task, T>> selector, T defaultValue)
		{
			var expstring = selector.Body.ToString();
			var parsed = expstring.Split('.');
			if (parsed.Length != 2) throw new Exception("Invalid selector");
			var val = parsed.Last();
			var e = (Tracker.Data.EFDAL.Entity.Task.FieldNameConstants)Enum.Parse(typeof(Tracker.Data.EFDAL.Entity.Task.FieldNameConstants), val, true);
			return GetValue<T>(item, e, defaultValue);
		}
		/// <summary>
		/// Gets the value from a field
		/// </summary>
		public static T GetValue<T>(this Tracker.Data.EFDAL.Entity.Task item, Tracker.Data.EFDAL.Entity.Task.FieldNameConstants field)
		{
			return GetValue<T>(item, field, default(T));
		}
		/// <summary>
		/// Gets the value from a field
		/// </summary>
		public static T GetValue<T>(this Tracker.Data.EFDAL.Entity.Task item, Tracker.Data.EFDAL.Entity.Task.FieldNameConstants field, T defaultValue)
		{
			bool ok = false;
			if (typeof(T) == typeof(bool)) ok = true;
			if (typeof(T) == typeof(byte)) ok = true;
			if (typeof(T) == typeof(char)) ok = true;
			if (typeof(T) == typeof(System.DateTime)) ok = true;
			if (typeof(T) == typeof(decimal)) ok = true;
			if (typeof(T) == typeof(double)) ok = true;
			if (typeof(T) == typeof(Int32)) ok = true;
			if (typeof(T) == typeof(Int64)) ok = true;
			if (typeof(T) == typeof(Single)) ok = true;
			if (typeof(T) == typeof(string)) ok = true;
			if (!ok) throw new Exception("Cannot convert object to type '" + typeof(T).ToString() + "'!");
			var val = item.GetValue(field, defaultValue);
			if (val == null) return defaultValue;
			if (val is T) return (T)val;
			if (typeof(T) == typeof(bool)) return (T)(object)Convert.ToBoolean(val);
			if (typeof(T) == typeof(byte)) return (T)(object)Convert.ToByte(val);
			if (typeof(T) == typeof(char)) return (T)(object)Convert.ToChar(val);
			if (typeof(T) == typeof(System.DateTime)) return (T)(object)Convert.ToDateTime(val);
			if (typeof(T) == typeof(decimal)) return (T)(object)Convert.ToDecimal(val);
			if (typeof(T) == typeof(double)) return (T)(object)Convert.ToDouble(val);
			if (typeof(T) == typeof(Int32)) return (T)(object)Convert.ToInt32(val);
			if (typeof(T) == typeof(Int64)) return (T)(object)Convert.ToInt64(val);
			if (typeof(T) == typeof(Single)) return (T)(object)Convert.ToSingle(val);
			if (typeof(T) == typeof(string)) return (T)(object)Convert.ToString(val);
			throw new Exception("Cannot convert object!");
		}
		
		/// <summary>
		/// Sets the value in a field
		/// </summary>
		public static void SetValue<TResult>(this Tracker.Data.EFDAL.Entity.Log item, Expression<Func<Tracker.Data.EFDAL.Entity.Log, TResult>> selector, TResult newValue)
		{
			item.SetValue(selector, newValue, false);
		}

		/// <summary>
		/// Sets the value in a field
		/// </summary>
		public static void SetValue<TResult>(this Tracker.Data.EFDAL.Entity.Log item, Expression<Func<Tracker.Data.EFDAL.Entity.Log, TResult>> selector, TResult newValue, bool fixLength)
		{
			var expstring = selector.Body.ToString();
			var parsed = expstring.Split('.');
			if (parsed.Length != 2) throw new Exception("Invalid selector");
			var val = parsed.Last();
			var e = (Tracker.Data.EFDAL.Entity.Log.FieldNameConstants)Enum.Parse(typeof(Tracker.Data.EFDAL.Entity.Log.FieldNameConstants), val, true);
			item.SetValue(e, newValue, fixLength);
		}
		
		/// <summary>
		/// Sets the value in a field
		/// </summary>
		public static void SetValue<TResult>(this Tracker.Data.EFDAL.Entity.ObjectAttribute item, Expression<Func<Tracker.Data.EFDAL.Entity.ObjectAttribute, TResult>> selector, TResult newValue)
		{
			item.SetValue(selector, newValue, false);
		}

		/// <summary>
		/// Sets the value in a field
		/// </summary>
		public static void SetValue<TResult>(this Tracker.Data.EFDAL.Entity.ObjectAttribute item, Expression<Func<Tracker.Data.EFDAL.Entity.ObjectAttribute, TResult>> selector, TResult newValue, bool fixLength)
		{
			var expstring = selector.Body.ToString();
			var parsed = expstring.Split('.');
			if (parsed.Length != 2) throw new Exception("Invalid selector");
			var val = parsed.Last();
			var e = (Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants)Enum.Parse(typeof(Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants), val, true);
			item.SetValue(e, newValue, fixLength);
		}
		
		/// <summary>
		/// Sets the value in a field
		/// </summary>
		public static void SetValue<TResult>(this Tracker.Data.EFDAL.Entity.ObjectData item, Expression<Func<Tracker.Data.EFDAL.Entity.ObjectData, TResult>> selector, TResult newValue)
		{
			item.SetValue(selector, newValue, false);
		}

		/// <summary>
		/// Sets the value in a field
		/// </summary>
		public static void SetValue<TResult>(this Tracker.Data.EFDAL.Entity.ObjectData item, Expression<Func<Tracker.Data.EFDAL.Entity.ObjectData, TResult>> selector, TResult newValue, bool fixLength)
		{
			var expstring = selector.Body.ToString();
			var parsed = expstring.Split('.');
			if (parsed.Length != 2) throw new Exception("Invalid selector");
			var val = parsed.Last();
			var e = (Tracker.Data.EFDAL.Entity.ObjectData.FieldNameConstants)Enum.Parse(typeof(Tracker.Data.EFDAL.Entity.ObjectData.FieldNameConstants), val, true);
			item.SetValue(e, newValue, fixLength);
		}
		
		/// <summary>
		/// Sets the value in a field
		/// </summary>
		public static void SetValue<TResult>(this Tracker.Data.EFDAL.Entity.StatusDomain item, Expression<Func<Tracker.Data.EFDAL.Entity.StatusDomain, TResult>> selector, TResult newValue)
		{
			item.SetValue(selector, newValue, false);
		}

		/// <summary>
		/// Sets the value in a field
		/// </summary>
		public static void SetValue<TResult>(this Tracker.Data.EFDAL.Entity.StatusDomain item, Expression<Func<Tracker.Data.EFDAL.Entity.StatusDomain, TResult>> selector, TResult newValue, bool fixLength)
		{
			var expstring = selector.Body.ToString();
			var parsed = expstring.Split('.');
			if (parsed.Length != 2) throw new Exception("Invalid selector");
			var val = parsed.Last();
			var e = (Tracker.Data.EFDAL.Entity.StatusDomain.FieldNameConstants)Enum.Parse(typeof(Tracker.Data.EFDAL.Entity.StatusDomain.FieldNameConstants), val, true);
			item.SetValue(e, newValue, fixLength);
		}
		
		/// <summary>
		/// Sets the value in a field
		/// </summary>
		public static void SetValue<TResult>(this Tracker.Data.EFDAL.Entity.Task item, Expression<Func<Tracker.Data.EFDAL.Entity.Task, TResult>> selector, TResult newValue)
		{
			item.SetValue(selector, newValue, false);
		}

		/// <summary>
		/// Sets the value in a field
		/// </summary>
		public static void SetValue<TResult>(this Tracker.Data.EFDAL.Entity.Task item, Expression<Func<Tracker.Data.EFDAL.Entity.Task, TResult>> selector, TResult newValue, bool fixLength)
		{
			var expstring = selector.Body.ToString();
			var parsed = expstring.Split('.');
			if (parsed.Length != 2) throw new Exception("Invalid selector");
			var val = parsed.Last();
			var e = (Tracker.Data.EFDAL.Entity.Task.FieldNameConstants)Enum.Parse(typeof(Tracker.Data.EFDAL.Entity.Task.FieldNameConstants), val, true);
			item.SetValue(e, newValue, fixLength);
		}

        /// <summary>
        /// This helper method is tuned for multi-paging. If you need additional functionality
        /// use derivatives of this method as examples
        /// </summary>
        public static IEnumerable<Tracker.Data.EFDAL.Entity.Log> GetPagedResults<TKey>(this System.Data.Entity.Core.Objects.ObjectSet<Tracker.Data.EFDAL.Entity.Log> item, Expression<Func<Tracker.Data.EFDAL.Entity.Log, TKey>> orderBy, nHydrate.EFCore.DataAccess.Paging paging)
        {
            return item.GetPagedResults(x => true, orderBy, true, paging);
        }

        /// <summary>
        /// This helper method is tuned for multi-paging. If you need additional functionality
        /// use derivatives of this method as examples
        /// </summary>
        public static IEnumerable<Tracker.Data.EFDAL.Entity.Log> GetPagedResults<TKey>(this System.Data.Entity.Core.Objects.ObjectSet<Tracker.Data.EFDAL.Entity.Log> item, Expression<Func<Tracker.Data.EFDAL.Entity.Log, bool>> where, Expression<Func<Tracker.Data.EFDAL.Entity.Log, TKey>> orderBy, nHydrate.EFCore.DataAccess.Paging paging)
        {
            return item.GetPagedResults(where, orderBy, true, paging);
        }

        /// <summary>
        /// This helper method is tuned for multi-paging. If you need additional functionality
        /// use derivatives of this method as examples
        /// </summary>
        public static IEnumerable<Tracker.Data.EFDAL.Entity.Log> GetPagedResults<TKey>(this System.Data.Entity.Core.Objects.ObjectSet<Tracker.Data.EFDAL.Entity.Log> item, Expression<Func<Tracker.Data.EFDAL.Entity.Log, TKey>> orderBy, bool orderAscending, nHydrate.EFCore.DataAccess.Paging paging)
        {
            return item.GetPagedResults(x => true, orderBy, orderAscending, paging);
        }

        /// <summary>
        /// This helper method is tuned for multi-paging. If you need additional functionality
        /// use derivatives of this method as examples
        /// </summary>
        public static IEnumerable<Tracker.Data.EFDAL.Entity.Log> GetPagedResults<TKey>(this System.Data.Entity.Core.Objects.ObjectSet<Tracker.Data.EFDAL.Entity.Log> item, Expression<Func<Tracker.Data.EFDAL.Entity.Log, bool>> where, Expression<Func<Tracker.Data.EFDAL.Entity.Log, TKey>> orderBy, bool orderAscending, nHydrate.EFCore.DataAccess.Paging paging)
        {
            int page = paging.PageIndex;
            int pagesize = paging.RecordsperPage;
            if (page < 1) page = 1;
            if (pagesize < 1) pagesize = 1;
            paging.RecordCount = item.Count(where);
            paging.PageCount = paging.RecordCount / pagesize;
            if ((paging.RecordCount % pagesize) != 0) paging.PageCount += 1;

            var query = item.Where(where);
            if (orderAscending)
                query = query.OrderBy(orderBy);
            else
                query = query.OrderByDescending(orderBy);

            var retval = query.Skip((page - 1) * pagesize).Take(pagesize).ToList();

            return retval;
        }

        /// <summary>
        /// This helper method is tuned for multi-paging. If you need additional functionality
        /// use derivatives of this method as examples
        /// </summary>
        public static IEnumerable<Tracker.Data.EFDAL.Entity.Log> GetPagedResults(this System.Data.Entity.Core.Objects.ObjectSet<Tracker.Data.EFDAL.Entity.Log> item, Expression<Func<Tracker.Data.EFDAL.Entity.Log, bool>> where, IEnumerable<nHydrate.EFCore.DataAccess.OrderedWrapper<Tracker.Data.EFDAL.Entity.Log.FieldNameConstants>> orderByList, nHydrate.EFCore.DataAccess.Paging paging)
        {
            int page = paging.PageIndex;
            int pagesize = paging.RecordsperPage;
            if (page < 1) page = 1;
            if (pagesize < 1) pagesize = 1;
            paging.RecordCount = item.Count(where);
            paging.PageCount = paging.RecordCount / pagesize;
            if ((paging.RecordCount % pagesize) != 0) paging.PageCount += 1;

            var query = item.Where(where);
            IOrderedQueryable<Tracker.Data.EFDAL.Entity.Log> sorted = null;
            foreach (var d in orderByList)
            {
                switch (d.Field)
                {
                    case Tracker.Data.EFDAL.Entity.Log.FieldNameConstants.Description:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.Description) : sorted.ThenBy((x) => x.Description);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.Description) : sorted.ThenByDescending((x) => x.Description);
                        break;

                    case Tracker.Data.EFDAL.Entity.Log.FieldNameConstants.Hours:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.Hours) : sorted.ThenBy((x) => x.Hours);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.Hours) : sorted.ThenByDescending((x) => x.Hours);
                        break;

                    case Tracker.Data.EFDAL.Entity.Log.FieldNameConstants.ID:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.ID) : sorted.ThenBy((x) => x.ID);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.ID) : sorted.ThenByDescending((x) => x.ID);
                        break;

                    case Tracker.Data.EFDAL.Entity.Log.FieldNameConstants.Note:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.Note) : sorted.ThenBy((x) => x.Note);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.Note) : sorted.ThenByDescending((x) => x.Note);
                        break;

                    case Tracker.Data.EFDAL.Entity.Log.FieldNameConstants.StatusId:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.StatusId) : sorted.ThenBy((x) => x.StatusId);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.StatusId) : sorted.ThenByDescending((x) => x.StatusId);
                        break;

                    case Tracker.Data.EFDAL.Entity.Log.FieldNameConstants.TaskId:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.TaskId) : sorted.ThenBy((x) => x.TaskId);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.TaskId) : sorted.ThenByDescending((x) => x.TaskId);
                        break;

                    case Tracker.Data.EFDAL.Entity.Log.FieldNameConstants.UpdateTime:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.UpdateTime) : sorted.ThenBy((x) => x.UpdateTime);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.UpdateTime) : sorted.ThenByDescending((x) => x.UpdateTime);
                        break;

                    case Tracker.Data.EFDAL.Entity.Log.FieldNameConstants.CreatedDate:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.CreatedDate) : sorted.ThenBy((x) => x.CreatedDate);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.CreatedDate) : sorted.ThenByDescending((x) => x.CreatedDate);
                        break;

                    case Tracker.Data.EFDAL.Entity.Log.FieldNameConstants.CreatedBy:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.CreatedBy) : sorted.ThenBy((x) => x.CreatedBy);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.CreatedBy) : sorted.ThenByDescending((x) => x.CreatedBy);
                        break;

                    case Tracker.Data.EFDAL.Entity.Log.FieldNameConstants.ModifiedDate:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.ModifiedDate) : sorted.ThenBy((x) => x.ModifiedDate);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.ModifiedDate) : sorted.ThenByDescending((x) => x.ModifiedDate);
                        break;

                    case Tracker.Data.EFDAL.Entity.Log.FieldNameConstants.ModifiedBy:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.ModifiedBy) : sorted.ThenBy((x) => x.ModifiedBy);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.ModifiedBy) : sorted.ThenByDescending((x) => x.ModifiedBy);
                        break;
                }
            }
            if (sorted == null) query = query.OrderBy((x) => x.ID);
            var retval = query.Skip((page - 1) * pagesize).Take(pagesize).ToList();

            return retval;
        }

        /// <summary>
        /// This helper method is tuned for multi-paging. If you need additional functionality
        /// use derivatives of this method as examples
        /// </summary>
        public static IEnumerable<Tracker.Data.EFDAL.Entity.ObjectAttribute> GetPagedResults<TKey>(this System.Data.Entity.Core.Objects.ObjectSet<Tracker.Data.EFDAL.Entity.ObjectAttribute> item, Expression<Func<Tracker.Data.EFDAL.Entity.ObjectAttribute, TKey>> orderBy, nHydrate.EFCore.DataAccess.Paging paging)
        {
            return item.GetPagedResults(x => true, orderBy, true, paging);
        }

        /// <summary>
        /// This helper method is tuned for multi-paging. If you need additional functionality
        /// use derivatives of this method as examples
        /// </summary>
        public static IEnumerable<Tracker.Data.EFDAL.Entity.ObjectAttribute> GetPagedResults<TKey>(this System.Data.Entity.Core.Objects.ObjectSet<Tracker.Data.EFDAL.Entity.ObjectAttribute> item, Expression<Func<Tracker.Data.EFDAL.Entity.ObjectAttribute, bool>> where, Expression<Func<Tracker.Data.EFDAL.Entity.ObjectAttribute, TKey>> orderBy, nHydrate.EFCore.DataAccess.Paging paging)
        {
            return item.GetPagedResults(where, orderBy, true, paging);
        }

        /// <summary>
        /// This helper method is tuned for multi-paging. If you need additional functionality
        /// use derivatives of this method as examples
        /// </summary>
        public static IEnumerable<Tracker.Data.EFDAL.Entity.ObjectAttribute> GetPagedResults<TKey>(this System.Data.Entity.Core.Objects.ObjectSet<Tracker.Data.EFDAL.Entity.ObjectAttribute> item, Expression<Func<Tracker.Data.EFDAL.Entity.ObjectAttribute, TKey>> orderBy, bool orderAscending, nHydrate.EFCore.DataAccess.Paging paging)
        {
            return item.GetPagedResults(x => true, orderBy, orderAscending, paging);
        }

        /// <summary>
        /// This helper method is tuned for multi-paging. If you need additional functionality
        /// use derivatives of this method as examples
        /// </summary>
        public static IEnumerable<Tracker.Data.EFDAL.Entity.ObjectAttribute> GetPagedResults<TKey>(this System.Data.Entity.Core.Objects.ObjectSet<Tracker.Data.EFDAL.Entity.ObjectAttribute> item, Expression<Func<Tracker.Data.EFDAL.Entity.ObjectAttribute, bool>> where, Expression<Func<Tracker.Data.EFDAL.Entity.ObjectAttribute, TKey>> orderBy, bool orderAscending, nHydrate.EFCore.DataAccess.Paging paging)
        {
            int page = paging.PageIndex;
            int pagesize = paging.RecordsperPage;
            if (page < 1) page = 1;
            if (pagesize < 1) pagesize = 1;
            paging.RecordCount = item.Count(where);
            paging.PageCount = paging.RecordCount / pagesize;
            if ((paging.RecordCount % pagesize) != 0) paging.PageCount += 1;

            var query = item.Where(where);
            if (orderAscending)
                query = query.OrderBy(orderBy);
            else
                query = query.OrderByDescending(orderBy);

            var retval = query.Skip((page - 1) * pagesize).Take(pagesize).ToList();

            return retval;
        }

        /// <summary>
        /// This helper method is tuned for multi-paging. If you need additional functionality
        /// use derivatives of this method as examples
        /// </summary>
        public static IEnumerable<Tracker.Data.EFDAL.Entity.ObjectAttribute> GetPagedResults(this System.Data.Entity.Core.Objects.ObjectSet<Tracker.Data.EFDAL.Entity.ObjectAttribute> item, Expression<Func<Tracker.Data.EFDAL.Entity.ObjectAttribute, bool>> where, IEnumerable<nHydrate.EFCore.DataAccess.OrderedWrapper<Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants>> orderByList, nHydrate.EFCore.DataAccess.Paging paging)
        {
            int page = paging.PageIndex;
            int pagesize = paging.RecordsperPage;
            if (page < 1) page = 1;
            if (pagesize < 1) pagesize = 1;
            paging.RecordCount = item.Count(where);
            paging.PageCount = paging.RecordCount / pagesize;
            if ((paging.RecordCount % pagesize) != 0) paging.PageCount += 1;

            var query = item.Where(where);
            IOrderedQueryable<Tracker.Data.EFDAL.Entity.ObjectAttribute> sorted = null;
            foreach (var d in orderByList)
            {
                switch (d.Field)
                {
                    case Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants.AttributeName:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.AttributeName) : sorted.ThenBy((x) => x.AttributeName);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.AttributeName) : sorted.ThenByDescending((x) => x.AttributeName);
                        break;

                    case Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants.AttributeType:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.AttributeType) : sorted.ThenBy((x) => x.AttributeType);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.AttributeType) : sorted.ThenByDescending((x) => x.AttributeType);
                        break;

                    case Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants.ID:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.ID) : sorted.ThenBy((x) => x.ID);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.ID) : sorted.ThenByDescending((x) => x.ID);
                        break;

                    case Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants.ObjectName:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.ObjectName) : sorted.ThenBy((x) => x.ObjectName);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.ObjectName) : sorted.ThenByDescending((x) => x.ObjectName);
                        break;

                    case Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants.CreatedDate:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.CreatedDate) : sorted.ThenBy((x) => x.CreatedDate);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.CreatedDate) : sorted.ThenByDescending((x) => x.CreatedDate);
                        break;

                    case Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants.CreatedBy:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.CreatedBy) : sorted.ThenBy((x) => x.CreatedBy);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.CreatedBy) : sorted.ThenByDescending((x) => x.CreatedBy);
                        break;

                    case Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants.ModifiedDate:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.ModifiedDate) : sorted.ThenBy((x) => x.ModifiedDate);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.ModifiedDate) : sorted.ThenByDescending((x) => x.ModifiedDate);
                        break;

                    case Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants.ModifiedBy:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.ModifiedBy) : sorted.ThenBy((x) => x.ModifiedBy);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.ModifiedBy) : sorted.ThenByDescending((x) => x.ModifiedBy);
                        break;
                }
            }
            if (sorted == null) query = query.OrderBy((x) => x.ID);
            var retval = query.Skip((page - 1) * pagesize).Take(pagesize).ToList();

            return retval;
        }

        /// <summary>
        /// This helper method is tuned for multi-paging. If you need additional functionality
        /// use derivatives of this method as examples
        /// </summary>
        public static IEnumerable<Tracker.Data.EFDAL.Entity.ObjectData> GetPagedResults<TKey>(this System.Data.Entity.Core.Objects.ObjectSet<Tracker.Data.EFDAL.Entity.ObjectData> item, Expression<Func<Tracker.Data.EFDAL.Entity.ObjectData, TKey>> orderBy, nHydrate.EFCore.DataAccess.Paging paging)
        {
            return item.GetPagedResults(x => true, orderBy, true, paging);
        }

        /// <summary>
        /// This helper method is tuned for multi-paging. If you need additional functionality
        /// use derivatives of this method as examples
        /// </summary>
        public static IEnumerable<Tracker.Data.EFDAL.Entity.ObjectData> GetPagedResults<TKey>(this System.Data.Entity.Core.Objects.ObjectSet<Tracker.Data.EFDAL.Entity.ObjectData> item, Expression<Func<Tracker.Data.EFDAL.Entity.ObjectData, bool>> where, Expression<Func<Tracker.Data.EFDAL.Entity.ObjectData, TKey>> orderBy, nHydrate.EFCore.DataAccess.Paging paging)
        {
            return item.GetPagedResults(where, orderBy, true, paging);
        }

        /// <summary>
        /// This helper method is tuned for multi-paging. If you need additional functionality
        /// use derivatives of this method as examples
        /// </summary>
        public static IEnumerable<Tracker.Data.EFDAL.Entity.ObjectData> GetPagedResults<TKey>(this System.Data.Entity.Core.Objects.ObjectSet<Tracker.Data.EFDAL.Entity.ObjectData> item, Expression<Func<Tracker.Data.EFDAL.Entity.ObjectData, TKey>> orderBy, bool orderAscending, nHydrate.EFCore.DataAccess.Paging paging)
        {
            return item.GetPagedResults(x => true, orderBy, orderAscending, paging);
        }

        /// <summary>
        /// This helper method is tuned for multi-paging. If you need additional functionality
        /// use derivatives of this method as examples
        /// </summary>
        public static IEnumerable<Tracker.Data.EFDAL.Entity.ObjectData> GetPagedResults<TKey>(this System.Data.Entity.Core.Objects.ObjectSet<Tracker.Data.EFDAL.Entity.ObjectData> item, Expression<Func<Tracker.Data.EFDAL.Entity.ObjectData, bool>> where, Expression<Func<Tracker.Data.EFDAL.Entity.ObjectData, TKey>> orderBy, bool orderAscending, nHydrate.EFCore.DataAccess.Paging paging)
        {
            int page = paging.PageIndex;
            int pagesize = paging.RecordsperPage;
            if (page < 1) page = 1;
            if (pagesize < 1) pagesize = 1;
            paging.RecordCount = item.Count(where);
            paging.PageCount = paging.RecordCount / pagesize;
            if ((paging.RecordCount % pagesize) != 0) paging.PageCount += 1;

            var query = item.Where(where);
            if (orderAscending)
                query = query.OrderBy(orderBy);
            else
                query = query.OrderByDescending(orderBy);

            var retval = query.Skip((page - 1) * pagesize).Take(pagesize).ToList();

            return retval;
        }

        /// <summary>
        /// This helper method is tuned for multi-paging. If you need additional functionality
        /// use derivatives of this method as examples
        /// </summary>
        public static IEnumerable<Tracker.Data.EFDAL.Entity.ObjectData> GetPagedResults(this System.Data.Entity.Core.Objects.ObjectSet<Tracker.Data.EFDAL.Entity.ObjectData> item, Expression<Func<Tracker.Data.EFDAL.Entity.ObjectData, bool>> where, IEnumerable<nHydrate.EFCore.DataAccess.OrderedWrapper<Tracker.Data.EFDAL.Entity.ObjectData.FieldNameConstants>> orderByList, nHydrate.EFCore.DataAccess.Paging paging)
        {
            int page = paging.PageIndex;
            int pagesize = paging.RecordsperPage;
            if (page < 1) page = 1;
            if (pagesize < 1) pagesize = 1;
            paging.RecordCount = item.Count(where);
            paging.PageCount = paging.RecordCount / pagesize;
            if ((paging.RecordCount % pagesize) != 0) paging.PageCount += 1;

            var query = item.Where(where);
            IOrderedQueryable<Tracker.Data.EFDAL.Entity.ObjectData> sorted = null;
            foreach (var d in orderByList)
            {
                switch (d.Field)
                {
                    case Tracker.Data.EFDAL.Entity.ObjectData.FieldNameConstants.AttributeId:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.AttributeId) : sorted.ThenBy((x) => x.AttributeId);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.AttributeId) : sorted.ThenByDescending((x) => x.AttributeId);
                        break;

                    case Tracker.Data.EFDAL.Entity.ObjectData.FieldNameConstants.ID:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.ID) : sorted.ThenBy((x) => x.ID);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.ID) : sorted.ThenByDescending((x) => x.ID);
                        break;

                    case Tracker.Data.EFDAL.Entity.ObjectData.FieldNameConstants.Key:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.Key) : sorted.ThenBy((x) => x.Key);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.Key) : sorted.ThenByDescending((x) => x.Key);
                        break;

                    case Tracker.Data.EFDAL.Entity.ObjectData.FieldNameConstants.Value:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.Value) : sorted.ThenBy((x) => x.Value);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.Value) : sorted.ThenByDescending((x) => x.Value);
                        break;

                    case Tracker.Data.EFDAL.Entity.ObjectData.FieldNameConstants.CreatedDate:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.CreatedDate) : sorted.ThenBy((x) => x.CreatedDate);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.CreatedDate) : sorted.ThenByDescending((x) => x.CreatedDate);
                        break;

                    case Tracker.Data.EFDAL.Entity.ObjectData.FieldNameConstants.CreatedBy:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.CreatedBy) : sorted.ThenBy((x) => x.CreatedBy);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.CreatedBy) : sorted.ThenByDescending((x) => x.CreatedBy);
                        break;

                    case Tracker.Data.EFDAL.Entity.ObjectData.FieldNameConstants.ModifiedDate:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.ModifiedDate) : sorted.ThenBy((x) => x.ModifiedDate);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.ModifiedDate) : sorted.ThenByDescending((x) => x.ModifiedDate);
                        break;

                    case Tracker.Data.EFDAL.Entity.ObjectData.FieldNameConstants.ModifiedBy:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.ModifiedBy) : sorted.ThenBy((x) => x.ModifiedBy);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.ModifiedBy) : sorted.ThenByDescending((x) => x.ModifiedBy);
                        break;
                }
            }
            if (sorted == null) query = query.OrderBy((x) => x.ID);
            var retval = query.Skip((page - 1) * pagesize).Take(pagesize).ToList();

            return retval;
        }

        /// <summary>
        /// This helper method is tuned for multi-paging. If you need additional functionality
        /// use derivatives of this method as examples
        /// </summary>
        public static IEnumerable<Tracker.Data.EFDAL.Entity.StatusDomain> GetPagedResults<TKey>(this System.Data.Entity.Core.Objects.ObjectSet<Tracker.Data.EFDAL.Entity.StatusDomain> item, Expression<Func<Tracker.Data.EFDAL.Entity.StatusDomain, TKey>> orderBy, nHydrate.EFCore.DataAccess.Paging paging)
        {
            return item.GetPagedResults(x => true, orderBy, true, paging);
        }

        /// <summary>
        /// This helper method is tuned for multi-paging. If you need additional functionality
        /// use derivatives of this method as examples
        /// </summary>
        public static IEnumerable<Tracker.Data.EFDAL.Entity.StatusDomain> GetPagedResults<TKey>(this System.Data.Entity.Core.Objects.ObjectSet<Tracker.Data.EFDAL.Entity.StatusDomain> item, Expression<Func<Tracker.Data.EFDAL.Entity.StatusDomain, bool>> where, Expression<Func<Tracker.Data.EFDAL.Entity.StatusDomain, TKey>> orderBy, nHydrate.EFCore.DataAccess.Paging paging)
        {
            return item.GetPagedResults(where, orderBy, true, paging);
        }

        /// <summary>
        /// This helper method is tuned for multi-paging. If you need additional functionality
        /// use derivatives of this method as examples
        /// </summary>
        public static IEnumerable<Tracker.Data.EFDAL.Entity.StatusDomain> GetPagedResults<TKey>(this System.Data.Entity.Core.Objects.ObjectSet<Tracker.Data.EFDAL.Entity.StatusDomain> item, Expression<Func<Tracker.Data.EFDAL.Entity.StatusDomain, TKey>> orderBy, bool orderAscending, nHydrate.EFCore.DataAccess.Paging paging)
        {
            return item.GetPagedResults(x => true, orderBy, orderAscending, paging);
        }

        /// <summary>
        /// This helper method is tuned for multi-paging. If you need additional functionality
        /// use derivatives of this method as examples
        /// </summary>
        public static IEnumerable<Tracker.Data.EFDAL.Entity.StatusDomain> GetPagedResults<TKey>(this System.Data.Entity.Core.Objects.ObjectSet<Tracker.Data.EFDAL.Entity.StatusDomain> item, Expression<Func<Tracker.Data.EFDAL.Entity.StatusDomain, bool>> where, Expression<Func<Tracker.Data.EFDAL.Entity.StatusDomain, TKey>> orderBy, bool orderAscending, nHydrate.EFCore.DataAccess.Paging paging)
        {
            int page = paging.PageIndex;
            int pagesize = paging.RecordsperPage;
            if (page < 1) page = 1;
            if (pagesize < 1) pagesize = 1;
            paging.RecordCount = item.Count(where);
            paging.PageCount = paging.RecordCount / pagesize;
            if ((paging.RecordCount % pagesize) != 0) paging.PageCount += 1;

            var query = item.Where(where);
            if (orderAscending)
                query = query.OrderBy(orderBy);
            else
                query = query.OrderByDescending(orderBy);

            var retval = query.Skip((page - 1) * pagesize).Take(pagesize).ToList();

            return retval;
        }

        /// <summary>
        /// This helper method is tuned for multi-paging. If you need additional functionality
        /// use derivatives of this method as examples
        /// </summary>
        public static IEnumerable<Tracker.Data.EFDAL.Entity.StatusDomain> GetPagedResults(this System.Data.Entity.Core.Objects.ObjectSet<Tracker.Data.EFDAL.Entity.StatusDomain> item, Expression<Func<Tracker.Data.EFDAL.Entity.StatusDomain, bool>> where, IEnumerable<nHydrate.EFCore.DataAccess.OrderedWrapper<Tracker.Data.EFDAL.Entity.StatusDomain.FieldNameConstants>> orderByList, nHydrate.EFCore.DataAccess.Paging paging)
        {
            int page = paging.PageIndex;
            int pagesize = paging.RecordsperPage;
            if (page < 1) page = 1;
            if (pagesize < 1) pagesize = 1;
            paging.RecordCount = item.Count(where);
            paging.PageCount = paging.RecordCount / pagesize;
            if ((paging.RecordCount % pagesize) != 0) paging.PageCount += 1;

            var query = item.Where(where);
            IOrderedQueryable<Tracker.Data.EFDAL.Entity.StatusDomain> sorted = null;
            foreach (var d in orderByList)
            {
                switch (d.Field)
                {
                    case Tracker.Data.EFDAL.Entity.StatusDomain.FieldNameConstants.ID:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.ID) : sorted.ThenBy((x) => x.ID);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.ID) : sorted.ThenByDescending((x) => x.ID);
                        break;

                    case Tracker.Data.EFDAL.Entity.StatusDomain.FieldNameConstants.Status:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.Status) : sorted.ThenBy((x) => x.Status);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.Status) : sorted.ThenByDescending((x) => x.Status);
                        break;

                    case Tracker.Data.EFDAL.Entity.StatusDomain.FieldNameConstants.CreatedDate:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.CreatedDate) : sorted.ThenBy((x) => x.CreatedDate);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.CreatedDate) : sorted.ThenByDescending((x) => x.CreatedDate);
                        break;

                    case Tracker.Data.EFDAL.Entity.StatusDomain.FieldNameConstants.CreatedBy:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.CreatedBy) : sorted.ThenBy((x) => x.CreatedBy);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.CreatedBy) : sorted.ThenByDescending((x) => x.CreatedBy);
                        break;

                    case Tracker.Data.EFDAL.Entity.StatusDomain.FieldNameConstants.ModifiedDate:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.ModifiedDate) : sorted.ThenBy((x) => x.ModifiedDate);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.ModifiedDate) : sorted.ThenByDescending((x) => x.ModifiedDate);
                        break;

                    case Tracker.Data.EFDAL.Entity.StatusDomain.FieldNameConstants.ModifiedBy:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.ModifiedBy) : sorted.ThenBy((x) => x.ModifiedBy);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.ModifiedBy) : sorted.ThenByDescending((x) => x.ModifiedBy);
                        break;
                }
            }
            if (sorted == null) query = query.OrderBy((x) => x.ID);
            var retval = query.Skip((page - 1) * pagesize).Take(pagesize).ToList();

            return retval;
        }

        /// <summary>
        /// This helper method is tuned for multi-paging. If you need additional functionality
        /// use derivatives of this method as examples
        /// </summary>
        public static IEnumerable<Tracker.Data.EFDAL.Entity.Task> GetPagedResults<TKey>(this System.Data.Entity.Core.Objects.ObjectSet<Tracker.Data.EFDAL.Entity.Task> item, Expression<Func<Tracker.Data.EFDAL.Entity.Task, TKey>> orderBy, nHydrate.EFCore.DataAccess.Paging paging)
        {
            return item.GetPagedResults(x => true, orderBy, true, paging);
        }

        /// <summary>
        /// This helper method is tuned for multi-paging. If you need additional functionality
        /// use derivatives of this method as examples
        /// </summary>
        public static IEnumerable<Tracker.Data.EFDAL.Entity.Task> GetPagedResults<TKey>(this System.Data.Entity.Core.Objects.ObjectSet<Tracker.Data.EFDAL.Entity.Task> item, Expression<Func<Tracker.Data.EFDAL.Entity.Task, bool>> where, Expression<Func<Tracker.Data.EFDAL.Entity.Task, TKey>> orderBy, nHydrate.EFCore.DataAccess.Paging paging)
        {
            return item.GetPagedResults(where, orderBy, true, paging);
        }

        /// <summary>
        /// This helper method is tuned for multi-paging. If you need additional functionality
        /// use derivatives of this method as examples
        /// </summary>
        public static IEnumerable<Tracker.Data.EFDAL.Entity.Task> GetPagedResults<TKey>(this System.Data.Entity.Core.Objects.ObjectSet<Tracker.Data.EFDAL.Entity.Task> item, Expression<Func<Tracker.Data.EFDAL.Entity.Task, TKey>> orderBy, bool orderAscending, nHydrate.EFCore.DataAccess.Paging paging)
        {
            return item.GetPagedResults(x => true, orderBy, orderAscending, paging);
        }

        /// <summary>
        /// This helper method is tuned for multi-paging. If you need additional functionality
        /// use derivatives of this method as examples
        /// </summary>
        public static IEnumerable<Tracker.Data.EFDAL.Entity.Task> GetPagedResults<TKey>(this System.Data.Entity.Core.Objects.ObjectSet<Tracker.Data.EFDAL.Entity.Task> item, Expression<Func<Tracker.Data.EFDAL.Entity.Task, bool>> where, Expression<Func<Tracker.Data.EFDAL.Entity.Task, TKey>> orderBy, bool orderAscending, nHydrate.EFCore.DataAccess.Paging paging)
        {
            int page = paging.PageIndex;
            int pagesize = paging.RecordsperPage;
            if (page < 1) page = 1;
            if (pagesize < 1) pagesize = 1;
            paging.RecordCount = item.Count(where);
            paging.PageCount = paging.RecordCount / pagesize;
            if ((paging.RecordCount % pagesize) != 0) paging.PageCount += 1;

            var query = item.Where(where);
            if (orderAscending)
                query = query.OrderBy(orderBy);
            else
                query = query.OrderByDescending(orderBy);

            var retval = query.Skip((page - 1) * pagesize).Take(pagesize).ToList();

            return retval;
        }

        /// <summary>
        /// This helper method is tuned for multi-paging. If you need additional functionality
        /// use derivatives of this method as examples
        /// </summary>
        public static IEnumerable<Tracker.Data.EFDAL.Entity.Task> GetPagedResults(this System.Data.Entity.Core.Objects.ObjectSet<Tracker.Data.EFDAL.Entity.Task> item, Expression<Func<Tracker.Data.EFDAL.Entity.Task, bool>> where, IEnumerable<nHydrate.EFCore.DataAccess.OrderedWrapper<Tracker.Data.EFDAL.Entity.Task.FieldNameConstants>> orderByList, nHydrate.EFCore.DataAccess.Paging paging)
        {
            int page = paging.PageIndex;
            int pagesize = paging.RecordsperPage;
            if (page < 1) page = 1;
            if (pagesize < 1) pagesize = 1;
            paging.RecordCount = item.Count(where);
            paging.PageCount = paging.RecordCount / pagesize;
            if ((paging.RecordCount % pagesize) != 0) paging.PageCount += 1;

            var query = item.Where(where);
            IOrderedQueryable<Tracker.Data.EFDAL.Entity.Task> sorted = null;
            foreach (var d in orderByList)
            {
                switch (d.Field)
                {
                    case Tracker.Data.EFDAL.Entity.Task.FieldNameConstants.Description:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.Description) : sorted.ThenBy((x) => x.Description);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.Description) : sorted.ThenByDescending((x) => x.Description);
                        break;

                    case Tracker.Data.EFDAL.Entity.Task.FieldNameConstants.ID:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.ID) : sorted.ThenBy((x) => x.ID);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.ID) : sorted.ThenByDescending((x) => x.ID);
                        break;

                    case Tracker.Data.EFDAL.Entity.Task.FieldNameConstants.Note:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.Note) : sorted.ThenBy((x) => x.Note);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.Note) : sorted.ThenByDescending((x) => x.Note);
                        break;

                    case Tracker.Data.EFDAL.Entity.Task.FieldNameConstants.StatusId:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.StatusId) : sorted.ThenBy((x) => x.StatusId);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.StatusId) : sorted.ThenByDescending((x) => x.StatusId);
                        break;

                    case Tracker.Data.EFDAL.Entity.Task.FieldNameConstants.CreatedDate:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.CreatedDate) : sorted.ThenBy((x) => x.CreatedDate);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.CreatedDate) : sorted.ThenByDescending((x) => x.CreatedDate);
                        break;

                    case Tracker.Data.EFDAL.Entity.Task.FieldNameConstants.CreatedBy:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.CreatedBy) : sorted.ThenBy((x) => x.CreatedBy);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.CreatedBy) : sorted.ThenByDescending((x) => x.CreatedBy);
                        break;

                    case Tracker.Data.EFDAL.Entity.Task.FieldNameConstants.ModifiedDate:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.ModifiedDate) : sorted.ThenBy((x) => x.ModifiedDate);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.ModifiedDate) : sorted.ThenByDescending((x) => x.ModifiedDate);
                        break;

                    case Tracker.Data.EFDAL.Entity.Task.FieldNameConstants.ModifiedBy:
                        if (d.Ascending)
                            query = sorted = sorted == null ? query.OrderBy((x) => x.ModifiedBy) : sorted.ThenBy((x) => x.ModifiedBy);
                        else
                            query = sorted = sorted == null ? query.OrderByDescending((x) => x.ModifiedBy) : sorted.ThenByDescending((x) => x.ModifiedBy);
                        break;
                }
            }
            if (sorted == null) query = query.OrderBy((x) => x.ID);
            var retval = query.Skip((page - 1) * pagesize).Take(pagesize).ToList();

            return retval;
        }

        public static ObservableCollection<T> AsObservable<T>(this IEnumerable<T> list)
            where T : nHydrate.EFCore.DataAccess.NHEntityObject
        {
            var retval = new ObservableCollection<T>();
            foreach (var item in list)
                retval.Add(item);
            return retval;
        }

        //This sets all entities to delete from a list
        public static void Purge<T>(this System.Data.Entity.Core.Objects.DataClasses.EntityCollection<T> list, DataEntities context)
            where T : nHydrate.EFCore.DataAccess.NHEntityObject
        {
            foreach (var item in list.ToList())
            {
                if(item is Tracker.Data.EFDAL.Entity.Log) context.DeleteItem(item as Tracker.Data.EFDAL.Entity.Log);
                else if(item is Tracker.Data.EFDAL.Entity.ObjectAttribute) context.DeleteItem(item as Tracker.Data.EFDAL.Entity.ObjectAttribute);
                else if(item is Tracker.Data.EFDAL.Entity.ObjectData) context.DeleteItem(item as Tracker.Data.EFDAL.Entity.ObjectData);
                else if(item is Tracker.Data.EFDAL.Entity.StatusDomain) context.DeleteItem(item as Tracker.Data.EFDAL.Entity.StatusDomain);
                else if(item is Tracker.Data.EFDAL.Entity.Task) context.DeleteItem(item as Tracker.Data.EFDAL.Entity.Task);
                else throw new Exception("Unknown type");
            }
        }
    }
}
