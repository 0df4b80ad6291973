/*
 * Holds one staff record as plain settable properties: integer identifiers, full and short names,
 * job title, Telegram link, hiring status and a colour string.
 */
namespace Tracker.Database.Models
{
    public class Employees
    {
        public int ID { get; set; }
        public int StaffNum { get; set; }
        public int Employee_1C { get; set; } //ID Сотрудника в 1С
        /// <summary>
        /// Every string property starts empty, so a new record never holds null text.
        /// </summary>
        public string Name { get; set; } = string.Empty;
        public string JobTitle { get; set; } = string.Empty;
        public string ShortName { get; set; } = string.Empty;
        public string TelegramLink { get; set; } = string.Empty;
        public int HiringStatus { get; set; }
        public string Color { get; set; } = string.Empty;
        public int Ruless { get; set; }

    }
}
