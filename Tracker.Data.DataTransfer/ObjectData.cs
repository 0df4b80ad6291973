/*
 * Data-contract DTO for one stored value of a custom field: an AttributeId, an integer Key, the
 * value as a string, and audit fields. It implements IObjectData and IDTO and links to the field's
 * description through an IObjectAttribute navigation property. All members are virtual
 * auto-properties with no logic.
 */
using System;

namespace Tracker.Data.DataTransfer
{
    using System.ComponentModel;
    using System.ComponentModel.DataAnnotations;
    using System.Runtime.Serialization;
    using Tracker.Data.EFDAL.Interfaces.Entity;
    using Tracker.Data.EFDAL.Interfaces;
    [Serializable]
    [DataContractAttribute()]
    public class ObjectData : IObjectData, IDTO
    {
        #region Primitive Properties
        /// <summary>
        /// The DataAnnotations key is ID, not the property named Key below.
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
        /// Nullable, so a value can exist without an attribute number.
        /// </summary>
        [DataMember()]
        [DisplayName("AttributeId")]
        public virtual Nullable<int> AttributeId
        {
            get;
            set;
        }

        /// <summary>
        /// A nullable int that, despite its name, carries no Key attribute.
        /// </summary>
        [DataMember()]
        [DisplayName("Key")]
        public virtual Nullable<int> Key
        {
            get;
            set;
        }

        /// <summary>
        /// Held as a string whatever its type; ObjectAttribute keeps a type name as AttributeType.
        /// </summary>
        [DataMember()]
        [DisplayName("Value")]
        public virtual string Value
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

        /// <summary>
        /// Held as IObjectAttribute; nothing in this class fills it from AttributeId.
        /// </summary>
        [DataMember()]
        public virtual IObjectAttribute ObjectAttribute
        {
            get;
            set;
        }

        #endregion
    }
}
