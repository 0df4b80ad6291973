using Microsoft.VisualStudio.TestTools.UnitTesting;

namespace UnitTestTracker
{
    /// <summary>
    /// Test class holding a single test method with an empty body.
    /// </summary>
    [TestClass]
    public class UnitTest3
    {
        [TestMethod]
        public void TestMethod1()
        {
        }
    }
}
