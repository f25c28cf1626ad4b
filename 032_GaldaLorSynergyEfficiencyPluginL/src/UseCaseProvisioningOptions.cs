/*
 * Holds the provisioning settings of one use case as bindable properties for a property grid, each
 * with category, display name and description attributes. Every setter stores its value and then
 * raises PropertyChanged with that property's name, so a bound view or owning model sees each
 * edit. Two nested option groups, disk choice and thin provisioning, are built in the constructor,
 * and this object re-raises their change events under a group name. A listener therefore needs
 * only one subscription here to hear about any setting change, nested or not.
 */
using System.ComponentModel;
using GaldaLor.Synergy.EfficiencyPlugin.Logic.Localization;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic
{
#pragma warning disable 1591
    /// <summary>
    /// No setter compares or validates: every assignment, even of the same value, raises a change
    /// event, and the counts accept any int, negatives included.
    /// </summary>
    public class UseCaseProvisioningOptions : INotifyPropertyChanged
    {
        #region LEGACY - GaldaLor Settings
        
       //GaldaLor
       [Category("Deduplication"), ReadOnly(false), 
        Bindable(true), DesignOnly(false),
        Browsable(true),
        DisplayName("Enable deduplication for GaldaLor"),
        Description("Should the GaldaLor solution deduplicate this workload's data?")
        ]
        public bool GaldaLor_UseDeDuplication { get { return galdaLor_UseDeDuplication; } set { this.galdaLor_UseDeDuplication = value; OnPropertyChanged("GaldaLor_UseDeDuplication"); } }
        /// <summary>
        /// Deduplication is the only feature flag here that starts true; snapshots, clones,
        /// vaulting and both mirror flags all start false.
        /// </summary>
        private bool galdaLor_UseDeDuplication = true;

        /// <summary>
        /// From here on the GaldaLor* attributes from the Localization namespace take key-like
        /// names rather than literal text, unlike the deduplication property above, whose labels
        /// are fixed strings.
        /// </summary>
        [GaldaLorDescription("Description_SnapShotsEnabled"),
         GaldaLorCategory("Category_SnapShot"),
         GaldaLorDisplayName("DisplayName_SnapShotsEnabled"),
         Browsable(true), ReadOnly(false),
         Bindable(true), DesignOnly(false)]
        public bool GaldaLor_SnapshotsEnabled { get { return galdaLor_SnapshotsEnabled; } set { this.galdaLor_SnapshotsEnabled = value; OnPropertyChanged("GaldaLor_SnapshotsEnabled"); } }
        /// <summary>
        /// Turning this off leaves the retention counts below untouched, so turning it back on
        /// restores whatever counts were set before.
        /// </summary>
        private bool galdaLor_SnapshotsEnabled = false;

        [GaldaLorCategory("Category_SnapShot"),
         GaldaLorDisplayName("DisplayName_SnapshotRetentionCountForDailySnapshots"),
         GaldaLorDescription("Description_SnapshotRetentionCountForDailySnapshots"),
         Bindable(true), DesignOnly(false),
         Browsable(true), ReadOnly(false)]
        public int GaldaLor_SnapshotRetentionCountForDailySnapshots { get { return galdaLor_SnapshotRetentionCountForDailySnapshots; } set { this.galdaLor_SnapshotRetentionCountForDailySnapshots = value; OnPropertyChanged("GaldaLor_SnapshotRetentionCountForDailySnapshots"); } }
        /// <summary>
        /// Defaults to 7, while the weekly count below defaults to 0.
        /// </summary>
        private int galdaLor_SnapshotRetentionCountForDailySnapshots = 7;
        
        [GaldaLorCategory("Category_SnapShot"),
         GaldaLorDisplayName("DisplayName_SnapshotRetentionCountForWeeklySnapshots"),
         GaldaLorDescription("Description_SnapshotRetentionCountForWeeklySnapshots"),
         Bindable(true),
         Browsable(true), ReadOnly(false), DesignOnly(false)]
        public int GaldaLor_SnapshotRetentionCountForWeeklySnapshots { get { return galdaLor_SnapshotRetentionCountForWeeklySnapshots; } set { this.galdaLor_SnapshotRetentionCountForWeeklySnapshots = value; OnPropertyChanged("GaldaLor_SnapshotRetentionCountForWeeklySnapshots"); } }
        private int galdaLor_SnapshotRetentionCountForWeeklySnapshots = 0;

        [GaldaLorCategory("Category_Clone"),
         GaldaLorDisplayName("DisplayName_ClonesEnabled"),
         GaldaLorDescription("Description_ClonesEnabled"),
         Browsable(true),
         ReadOnly(false), Bindable(true), DesignOnly(false)]
        public bool GaldaLor_ClonesEnabled { get { return galdaLor_ClonesEnabled; } set { this.galdaLor_ClonesEnabled = value; OnPropertyChanged("GaldaLor_ClonesEnabled"); } }
        /// <summary>
        /// The clone count below is a separate setting; changing either one never changes the
        /// other.
        /// </summary>
        private bool galdaLor_ClonesEnabled = false;

        [GaldaLorCategory("Category_Clone"),
         GaldaLorDisplayName("DisplayName_CloneCountForFullWorkoad"),
         GaldaLorDescription("Description_CloneCountForFullWorkoad"),
         Bindable(true),
         Browsable(true), ReadOnly(false), DesignOnly(false)]
        public int GaldaLor_CloneCountForFullWorkoad { get { return galdaLor_CloneCountForFullWorkoad; } set { this.galdaLor_CloneCountForFullWorkoad = value; OnPropertyChanged("GaldaLor_CloneCountForFullWorkoad"); } }
        /// <summary>
        /// Defaults to 0, so enabling clones alone leaves this at zero until it is set.
        /// </summary>
        private int galdaLor_CloneCountForFullWorkoad = 0;

        [GaldaLorCategory("Category_SnapVault"),
         GaldaLorDisplayName("DisplayName_SnapVaultEnabled"),
         GaldaLorDescription("Description_SnapVaultEnabled"),
         Bindable(true),
         Browsable(true), ReadOnly(false), DesignOnly(false)]
        public bool GaldaLor_SnapVaultEnabled { get { return galdaLor_SnapVaultEnabled; } set { this.galdaLor_SnapVaultEnabled = value; OnPropertyChanged("GaldaLor_SnapVaultEnabled"); } }
        /// <summary>
        /// The vault counts below default to 5 weekly and 13 monthly and keep their values while
        /// this flag is false.
        /// </summary>
        private bool galdaLor_SnapVaultEnabled = false;

        [GaldaLorCategory("Category_SnapVault"),
        GaldaLorDisplayName("DisplayName_SnapVaultRetentionCountForWeeklySnapshots"),
        GaldaLorDescription("Description_SnapVaultRetentionCountForWeeklySnapshots"),
        Bindable(true),
        Browsable(true), ReadOnly(false), DesignOnly(false)]
        public int GaldaLor_SnapVaultRetentionCountForWeeklySnapshots { get { return galdaLor_SnapVaultRetentionCountForWeeklySnapshots; } set { this.galdaLor_SnapVaultRetentionCountForWeeklySnapshots = value; OnPropertyChanged("GaldaLor_SnapVaultRetentionCountForWeeklySnapshots"); } }
        private int galdaLor_SnapVaultRetentionCountForWeeklySnapshots = 5;

        [GaldaLorCategory("Category_SnapVault"),
         GaldaLorDisplayName("DisplayName_SnapVaultRetentionCountForMonthlySnapshots"),
         GaldaLorDescription("Description_SnapVaultRetentionCountForMonthlySnapshots"),
         Bindable(true),
         Browsable(true), ReadOnly(false), DesignOnly(false)]
        public int GaldaLor_SnapVaultRetentionCountForMonthlySnapshots { get { return galdaLor_SnapVaultRetentionCountForMonthlySnapshots; } set { this.galdaLor_SnapVaultRetentionCountForMonthlySnapshots = value; OnPropertyChanged("GaldaLor_SnapVaultRetentionCountForMonthlySnapshots"); } }
        private int galdaLor_SnapVaultRetentionCountForMonthlySnapshots = 13;

        [GaldaLorCategory("Category_SnapVault"),
         GaldaLorDisplayName("DisplayName_SnapVaultMirrored"),
         GaldaLorDescription("Description_SnapVaultMirrored"),
         Bindable(true),
         Browsable(true), ReadOnly(false), DesignOnly(false)]
        public bool GaldaLor_SnapVaultMirrored { get { return galdaLor_SnapVaultMirrored; } set { this.galdaLor_SnapVaultMirrored = value; OnPropertyChanged("GaldaLor_SnapVaultMirrored"); } }
        private bool galdaLor_SnapVaultMirrored = false;

        [GaldaLorCategory("Category_SnapVault"),
         GaldaLorDisplayName("DisplayName_SnapVaultFreeSpace"),
         GaldaLorDescription("Description_SnapVaultFreeSpace"),
         Bindable(true),
         Browsable(true), ReadOnly(false), DesignOnly(false)]
        public decimal GaldaLor_SnapVaultFreeSpace { get { return galdaLor_SnapVaultFreeSpace; } set { this.galdaLor_SnapVaultFreeSpace = value; OnPropertyChanged("GaldaLor_SnapVaultFreeSpace"); } }
        /// <summary>
        /// Unlike the counts this is a decimal, so fractional values are accepted; the default is
        /// 5.
        /// </summary>
        private decimal galdaLor_SnapVaultFreeSpace = 5;

        [GaldaLorCategory("Category_SnapMirror"),
         GaldaLorDisplayName("DisplayName_OffsiteMirrorKept"),
         GaldaLorDescription("Description_OffsiteMirrorKept"),
         Bindable(true),
         Browsable(true), ReadOnly(false), DesignOnly(false)]
        public bool OffsiteMirrorKept { get { return offsiteMirrorKept; } set { this.offsiteMirrorKept = value; OnPropertyChanged("OffsiteMirrorKept"); } }
        /// <summary>
        /// Unlike the other settings in this region, the name has no GaldaLor_ prefix, so its
        /// change events carry the name OffsiteMirrorKept.
        /// </summary>
        private bool offsiteMirrorKept = false;

        [GaldaLorCategory("Category_SnapMirror"),
         GaldaLorDisplayName("DisplayName_OffsiteMirrorHasMatchingPerformance"),
         GaldaLorDescription("Description_OffsiteMirrorHasMatchingPerformance"),
         Bindable(true),
         Browsable(true), ReadOnly(false), DesignOnly(false)]
        public bool OffsiteMirrorHasMatchingPerformance { get { return offsiteMirrorHasMatchingPerformance; } set { this.offsiteMirrorHasMatchingPerformance = value; OnPropertyChanged("OffsiteMirrorHasMatchingPerformance"); } }
        /// <summary>
        /// A separate flag from OffsiteMirrorKept, also false by default; setting one never changes
        /// the other.
        /// </summary>
        private bool offsiteMirrorHasMatchingPerformance = false;

        #endregion
        // -------------------------------------LEGACY END--------------------------

        public UseCaseProvisioningOptions()
        {
            //Connect nested provisioning options to the change notifier

            DiskChoice = new UseCaseDiskChoiceOptions();
            // The handler ignores which nested property changed and raises one group-level name,
            // so listeners learn only that something in the disk choice group changed. The
            // subscription lasts as long as this object, because DiskChoice has a private setter
            // and is assigned only here.
            DiskChoice.PropertyChanged += (o, e) => OnPropertyChanged("DiskChoices");

            ThinProvisioning = new UseCaseThinProvOptions();
            // The same forwarding for thin provisioning. It must come after the assignment above
            // it, since subscribing before the object exists would dereference null.
            ThinProvisioning.PropertyChanged += (o, e) => OnPropertyChanged("ThinProvisioning");
        }

        #region INotifyPropertyChanged Members

        /// <summary>
        /// Raised by every setter and, through the constructor's handlers, by both nested groups.
        /// </summary>
        public event System.ComponentModel.PropertyChangedEventHandler PropertyChanged;

        #endregion
        #region Real Nested Options Groups
        /// <summary>
        /// Built once in the constructor and not replaceable from outside, so it is never null
        /// after construction; the converter attribute controls how the grid shows this nested
        /// group.
        /// </summary>
        [GaldaLorCategory("Category_DiskChoice"), GaldaLorDisplayName("DisplayName_DiskChoice"), GaldaLorDescription("Description_DiskChoice"),
        Bindable(true), Browsable(true), ReadOnly(false), DesignOnly(false),
        TypeConverter(typeof(ProvisioningOptionsConverter))]
        public UseCaseDiskChoiceOptions DiskChoice { get; private set; }
        
        /// <summary>
        /// Same lifetime as DiskChoice: built in the constructor, with its change events forwarded
        /// under the name ThinProvisioning.
        /// </summary>
        [GaldaLorCategory("Category_ThinProvisioning"),
         GaldaLorDisplayName("DisplayName_ThinProvisioning"),
         GaldaLorDescription("Description_ThinProvisioning"),
         Bindable(true),
         Browsable(true), ReadOnly(false), DesignOnly(false),
        TypeConverter(typeof(ProvisioningOptionsConverter))]
        public UseCaseThinProvOptions ThinProvisioning { get; private set; }
        #endregion
        // -------------------------Begin core type--------------------
        protected void OnPropertyChanged(string name)
        {
            // With no subscribers the event is null, so this check makes notification a no-op
            // instead of throwing NullReferenceException.
            if (this.PropertyChanged != null)
                this.PropertyChanged(this, new System.ComponentModel.PropertyChangedEventArgs(name));
        }
        //------------------------End core type-----------------------
    }
}
#pragma warning restore 1591
