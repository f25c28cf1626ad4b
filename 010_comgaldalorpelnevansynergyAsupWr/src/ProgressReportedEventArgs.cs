/*
 * Event data for a progress update: a message, a Value between Minimum and Maximum, and the
 * results found so far. The parameterless constructor leaves numbers at zero and references null.
 */
using System;

namespace com.galdalor.pelnevan.synergy.AsupWrangler {
	public class ProgressReportedEventArgs : EventArgs {
		public ProgressReportedEventArgs(string message, int minimum, int value, int maximum, AsupSearchResults partialResults) {
			Message = message;
			Minimum = minimum;
			Value = value;
			Maximum = maximum;
			PartialResults = partialResults;
		}

		public ProgressReportedEventArgs() { }

		public int Minimum { get; set; }
		public int Value { get; set; }
		public int Maximum { get; set; }
		public string Message { get; set; }

		public AsupSearchResults PartialResults { get; set; }

	}
}
