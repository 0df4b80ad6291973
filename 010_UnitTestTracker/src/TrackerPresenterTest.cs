using System;
using System.Collections.Generic;
using Microsoft.VisualStudio.TestTools.UnitTesting;
using NSubstitute;
using Tracker.Data.DataTransfer;
using Tracker.Services;
using Tracker.Views;
using FluentAssertions;
using Tracker.Presenters;
using Tracker;

namespace UnitTestTracker
{
    /// <summary>
    /// Tests that TrackerPresenter can be built from substituted task data and view, and that
    /// construction fills in view defaults.
    /// </summary>
    [TestClass]
    public class TrackerPresenterTest 
    {
        // Substitutes
        private ITaskData taskdata;
        private ITrackerView trackerview;
   

        /// <summary>
        /// Runs before each test, so every test gets fresh substitutes with no leftover stubs or
        /// received calls.
        /// </summary>
        [TestInitialize]
        public void Initialize()
        {
            // Subsititute for Interfaces
            taskdata = Substitute.For<ITaskData>();
            trackerview = Substitute.For<ITrackerView>();
            
        }

        [TestMethod]
        public void ConstructorTest()
        {
            // Stubs the status list as empty, so the constructor gets a list rather than an
            // unconfigured default.
            taskdata.GetStatusDomainList().Returns(new List<StatusDomain>());

            // Constructor should not throw exceptions
            Action action = () => { ITrackerPresenter presenter = new TrackerPresenter(this.taskdata, this.trackerview); };
            action.ShouldNotThrow();

            // Class initialization
            var prezenter = new TrackerPresenter(this.taskdata, this.trackerview);
            // Checks the default creation start against the current time, so any date not in the
            // future passes.
            this.trackerview.DetailCreateTimeStart.Should().BeOnOrBefore(DateTime.Now);
            this.trackerview.FilterStatusSource.Should().NotBeNull();

        }
    }
}
