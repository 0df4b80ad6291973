/*
 * Holds one status record's columns in a plain object that a data-contract serializer writes
 * member by member, and that is also marked for binary serialization. Display and key attributes
 * let bound editors and validators read it, and it implements IDTO.
 */
using System;

namespace Tracker.Data.DataTransfer
{
    using System.ComponentModel;
    using System.ComponentModel.DataAnnotations;
    using System.Runtime.Serialization;
    using Tracker.Data.EFDAL.Interfaces;
    /// <summary>
    /// The fields of a status. Its logs and tasks stay out: mapping them would read them all for each status.
    /// </summary>
    [Serializable]
    [DataContractAttribute()]
    public class StatusDomain : IDTO
    {
        #region Primitive Properties
        /// <summary>
        /// The key is marked read-only, yet its setter stays public, so only bound editors that
        /// honour the attribute treat it as fixed.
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

        [DataMember()]
        [DisplayName("Status")]
        public virtual string Status
        {
            get;
            set;
        }

        /// <summary>
        /// The audit dates are nullable, so a status may carry no timestamps.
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
