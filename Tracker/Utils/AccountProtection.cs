/*
 * Declares a class with no members, so it holds no state or behaviour.
 */
using Tracker.Database;

namespace Tracker.Utils
{
    public class AccountProtection
    {

    }
}
