/*
 * Carries a loader's final message and the AsupSearchResults it produced to LoadCompleted
 * subscribers, and both values are fixed at construction. The section downloader merges
 * LoadResults into the chosen ASUP's own data set.
 */
using System;

namespace com.galdalor.pelnevan.synergy.AsupWrangler
{
    /// <summary>
    /// Fires when the loader completes.
    /// </summary>
    public class LoadCompletedEventArgs : EventArgs
    {
        /// <summary>
        /// Constructor.
        /// </summary>
        /// <param name="message">Final progress messge to pass along to event subscribers.</param>
        /// <param name="loadResults">ASUP data attainable from the loaded ASUP sections.</param>
        public LoadCompletedEventArgs(string message, AsupSearchResults loadResults)
        {
            Message = message;
            LoadResults = loadResults;
        }

        public string Message { get; private set; }
        public AsupSearchResults LoadResults { get; private set; }
    }
}
