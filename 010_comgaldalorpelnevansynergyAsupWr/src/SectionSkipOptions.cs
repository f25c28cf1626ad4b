namespace com.galdalor.pelnevan.synergy.AsupWrangler {
    /// <summary>
    /// Tell Wrangler which additional ASUP sections you would like to load.
    /// </summary>
    public enum SectionSkipOptions {
        /// <summary>
        /// Do not skip any ASUP sections
        /// </summary>
        SkipNothing = 0,
        /// <summary>
        /// Load all sections which are not marked <code>Compressed</code> in Constants.cs;
        /// </summary>
        SkipCompressedOnly = 1,
        /// <summary>
        /// Load all sections except for those known (or suspected) to contribute to unusually long load times.
        /// <para>Currently the known and suspected ASUPs are ASUP_UM, ASUP_VLD, and ASUP_TOPO.</para>
        /// </summary>
        SkipUsualSuspects = 2,
        /// <summary>
        /// Load only the sections specified.
        /// </summary>
        LoadSpecifiedSections = 3,
        /// <summary>
        /// Load only the sections specified, even if compressed (possibly)
        /// </summary>
        LoadOnlySpecifiedSections = 4
    }
}
