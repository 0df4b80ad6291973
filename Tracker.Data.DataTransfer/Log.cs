/*
 * Data-contract DTO for one log entry: hours, description and note, the numbers TaskId and
 * StatusId, and audit fields. It implements ILog and IDTO and holds its linked task and status as
 * interface-typed navigation properties. All members are virtual auto-properties with no logic,
 * and every one of them is marked DataMember.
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
    public class Log : ILog, IDTO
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
        /// Nullable, so an entry can carry no hours at all.
        /// </summary>
        [DataMember()]
        [DisplayName("Hours")]
        public virtual Nullable<decimal> Hours
        {
            get;
            set;
        }

        [DataMember()]
        [DisplayName("Description")]
        public virtual string Description
        {
            get;
            set;
        }

        [DataMember()]
        [DisplayName("Note")]
        public virtual string Note
        {
            get;
            set;
        }

        /// <summary>
        /// Nullable, so an entry can exist with no task number.
        /// </summary>
        [DataMember()]
        [DisplayName("TaskId")]
        public virtual Nullable<int> TaskId
        {
            get;
            set;
        }

        [DataMember()]
        [DisplayName("UpdateTime")]
        public virtual Nullable<System.DateTime> UpdateTime
        {
            get;
            set;
        }

        [DataMember()]
        [DisplayName("StatusId")]
        public virtual Nullable<int> StatusId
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
        #region Navigation Properties

        /// <summary>
        /// Held as IStatusDomain; nothing in this class fills it from StatusId.
        /// </summary>
        [DataMember()]
        public virtual IStatusDomain Status_logStatusDomain
        {
            get;
            set;
        }

        /// <summary>
        /// Held as ITask; nothing in this class fills it from TaskId.
        /// </summary>
        [DataMember()]
        public virtual ITask Task_logTask
        {
            get;
            set;
        }

        #endregion
    }
}
