/*
 * Declares a class without members; it offers no methods and no state.
 */
namespace Tracker.Utils
{
    public class StringUtils
    {

    }
}
