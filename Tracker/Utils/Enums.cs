// Tracker.Enums is imported by AddTacticalDialog, which uses none of its types; it holds none yet.
namespace Tracker.Enums
{
}
