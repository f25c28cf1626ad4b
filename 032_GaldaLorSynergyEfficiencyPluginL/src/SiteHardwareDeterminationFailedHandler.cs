/*
 * Declares two delegates: an event handler signature for when site hardware cannot meet a storage
 * requirement, and a callback that maps a site and storage pool to a BoundPlatformOSRow.
 */
namespace GaldaLor.Synergy.EfficiencyPlugin.Logic
{
    /// <summary>
    /// Signatures a method that is called anytime site hardware can't 
    /// meet storage requirements.
    /// </summary>
    public delegate void SiteHardwareDeterminationFailedHandler(object sender, SiteHardwareDeterminationFailedEventArgs e);

    public delegate com.galdalor.pelnevan.synergy.dbapi20.DataManagerBasics.BoundPlatformOSRow GetsModelHint(Site site, StoragePool pool);
}
