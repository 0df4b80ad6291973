/*
 * Produces GUIDs that each follow the previous one by one step in the byte order given by
 * SqlOrderMap, under a shared lock; SqlCompare orders two GUIDs by that same byte order.
 */
using System;

namespace Tracker.Data.EFDAL
{
    internal class SequentialIdGenerator
    {
        private readonly object _lock;
        private Guid _lastGuid;

        public SequentialIdGenerator() : this(Guid.NewGuid())
        { }

        public SequentialIdGenerator(Guid seed)
        {
            _lock = new object();
            _lastGuid = seed;
        }

        public Guid LastValue
        {
            get
            {
                lock (_lock)
                {
                    return _lastGuid;
                }
            }
            set
            {
                lock (_lock)
                {
                    _lastGuid = value;
                }
            }
        }

        /// <summary>
        /// Reads, increments and stores the last value inside one lock, so two concurrent calls
        /// cannot start from the same last value.
        /// </summary>
        public Guid NewId()
        {
            Guid newId;

            lock (_lock)
            {
                var bytes = _lastGuid.ToByteArray();

                IncrementInSqlOrder(ref bytes);

                newId = new Guid(bytes);
                _lastGuid = newId;
            }

            return newId;
        }

        /// <summary>
        /// Byte positions from least to most significant: increments walk it forward, comparisons
        /// walk it backward starting at byte 10.
        /// </summary>
        private static readonly int[] SqlOrderMap = { 3, 2, 1, 0, 5, 4, 7, 6, 9, 8, 15, 14, 13, 12, 11, 10 };

        private static void IncrementInSqlOrder(ref byte[] bytes)
        {
            foreach (int byteIndex in SqlOrderMap)
            {
                bytes[byteIndex]++;

                // A byte that wrapped from 255 to 0 carries into the next position; e.g. byte 3 at
                // 255 becomes 0, then byte 2 is incremented.
                if (bytes[byteIndex] != 0)
                {
                    return;
                }
            }
        }

        public static int SqlCompare(Guid x, Guid y)
        {
            int compare = 0;
            var index = SqlOrderMap.Length - 1;
            byte[] xBytes = x.ToByteArray();
            byte[] yBytes = y.ToByteArray();

            // The first differing byte, starting from byte 10, decides the result.
            while (compare == 0 && index >= 0)
            {
                compare = xBytes[SqlOrderMap[index]].CompareTo(yBytes[SqlOrderMap[index]]);
                index--;
            }

            return compare;
        }
    }
}
