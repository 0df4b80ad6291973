/*
 * Data-contract DTO describing one custom field: the object name it belongs to, its attribute name
 * and type as strings, and audit fields. It implements only IDTO, and its members are virtual
 * auto-properties with no logic.
 */
using System;

namespace Tracker.Data.DataTransfer
{
    using System.ComponentModel;
    using System.ComponentModel.DataAnnotations;
    using System.Runtime.Serialization;
    using Tracker.Data.EFDAL.Interfaces;
    /// <summary>
    /// The fields of a custom field (attribute). Its values stay out: mapping them would read them all for each field.
    /// </summary>
    [Serializable]
    [DataContractAttribute()]
    public class ObjectAttribute : IDTO
    {
        #region Primitive Properties
        /// <summary>
        /// ID is the key and is marked read-only for display.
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

        /// <summary>
        /// These three string fields carry no Required or length attribute in this class.
        /// </summary>
        [DataMember()]
        [DisplayName("ObjectName")]
        public virtual string ObjectName
        {
            get;
            set;
        }
        [DataMember()]
        [DisplayName("AttributeName")]
        public virtual string AttributeName
        {
            get;
            set;
        }
        [DataMember()]
        [DisplayName("AttributeType")]
        public virtual string AttributeType
        {
            get;
            set;
        }

        /// <summary>
        /// The audit fields have DataMember but no DisplayName.
        /// </summary>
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
    }
}
