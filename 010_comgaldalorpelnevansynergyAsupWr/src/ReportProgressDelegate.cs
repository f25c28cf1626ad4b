namespace com.galdalor.pelnevan.synergy.AsupWrangler {
    /// <summary>
    /// What sort of method is the one we'll callback with progress reportage?
    /// </summary>
    /// <param name="message">Any additional information which should be conveyed to the user</param>
    /// <param name="minimum">The progress bar minimum value</param>
    /// <param name="value">Where along the progress bar are we?</param>
    /// <param name="maximum">The progress bar maximum value</param>
    /// <param name="partialResults">Any available <see cref="AsupSearchResults"/></param>
    public delegate void ReportProgressDelegate(string message, int minimum, int value, int maximum, AsupSearchResults partialResults);
}
