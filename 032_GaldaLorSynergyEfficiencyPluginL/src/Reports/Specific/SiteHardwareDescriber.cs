/*
 * Turns each site's hardware into a bullet tree of text. For every site, ChooseSiteBulletMaker
 * picks one of four makers, depending on whether the site has shared storage systems and how many
 * pools it has. The makers combine describer methods that format system counts, shelves and drives
 * with localized patterns. Pool bullets become children of a site bullet when a site has several
 * pools, or when a pool-less site is handled.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using GaldaLor.Synergy.EfficiencyPlugin.Logic;
using GaldaLor.Synergy.EfficiencyPlugin.Logic.Properties;
using GaldaLor.Synergy.EfficiencyPlugin.Reporting;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic.Reports.Specific
{
  public class SiteHardwareDescriber
  {
    public SiteHardwareDescriber(IEnumerable<ISiteHardware> sitesHardware)
    {
      SitesHardware = sitesHardware;
      // The Select is deferred, so Bullets is rebuilt, and reads SitesHardware again, each time it
      // is enumerated.
      Bullets = GetSitesHardwareBullets();
    }

    public IEnumerable<ISiteHardware> SitesHardware { get; private set; }
    public IEnumerable<AbstractBullet> Bullets { get; private set; }

    public static AbstractBullet MakeSiteHardwareBullet(ISiteHardware siteHardware)
    {
      return ChooseSiteBulletMaker(siteHardware)(siteHardware);
    }

    /// <summary>
    /// Shared systems present and exactly one pool go to the shared single-pool maker, any other
    /// count to the shared multi-pool one. Without shared systems, exactly one pool gives the
    /// single-pool maker, and any other count, zero included, gives the multi-pool maker.
    /// </summary>
    public static Func<ISiteHardware, AbstractBullet> ChooseSiteBulletMaker(ISiteHardware siteHardware)
    {
      var site = siteHardware.Site;

      if (HasStorageSystems(siteHardware.SiteSharedStorageSystemInformation))
      {
        if( siteHardware.PoolHardware.Count != 1)
          return MakeBulletForSiteWithMultiplePoolsWithSharedHardware;
        else
          return MakeBulletForSiteWithSinglePoolWithSharedHardware;

      }
     else
      {
        // With zero pools this branch yields a site bullet with no children.
        if (siteHardware.PoolHardware.Count == 1)
          return MakeBulletForSiteWithSinglePoolButNoSharedHardware;
        else
          return MakeBulletForMultiPoolSiteWithNoSharedHardware;
      }
    }

    public static AbstractBullet MakeBulletForMultiPoolSiteWithNoSharedHardware(ISiteHardware siteHardware)
    {
      var site = siteHardware.Site;
      var result = new AbstractBullet(site.Name);
      foreach( var poolHardware in siteHardware.PoolHardware)
        result.Add(MakeBulletForPoolHardware(poolHardware));
      return result;
    }

    public static AbstractBullet MakeBulletForSiteWithSinglePoolButNoSharedHardware(ISiteHardware siteHardware)
    {
      var site = siteHardware.Site;
      // Expects at least one pool, as it reads PoolHardware[0], and describes that pool's
      // dedicated systems with its shelves and drives in one line.
      return new AbstractBullet(DescribeSystemInformationAndPoolShelvesAndDrives(site.Name,siteHardware.PoolHardware[0].PoolDedicatedStorageSystemInformation,siteHardware.PoolHardware[0]));
    }

    public static AbstractBullet MakeBulletForSiteWithSinglePoolWithSharedHardware(ISiteHardware siteHardware)
    {
      var site = siteHardware.Site;
      // Same single line, but the system part comes from the site's shared systems.
      return new AbstractBullet(DescribeSystemInformationAndPoolShelvesAndDrives(site.Name,siteHardware.SiteSharedStorageSystemInformation,siteHardware.PoolHardware[0]));
    }

    public static AbstractBullet MakeBulletForSiteWithMultiplePoolsWithSharedHardware(ISiteHardware siteHardware)
    {
      // The site line names only the shared systems; each pool's shelves, drives and any dedicated
      // systems become child bullets.
      AbstractBullet result = new AbstractBullet(AddNamePrefix(siteHardware.Site.Name,DescribeStorageSystem(siteHardware.SiteSharedStorageSystemInformation)));
      foreach(var poolHardware in siteHardware.PoolHardware)
         result.Add(MakeBulletForPoolHardware(poolHardware));
      return result;
    }

    public static string DescribeSystemInformationAndPoolShelvesAndDrives(string prefix, StorageSystemInformation sysInfo, IPoolHardware poolHardware)
    {
      var systemAndShelvesAndDisks = DescribeStorageSystemAndShelvesAndDisks(sysInfo, poolHardware.ShelfInformation, poolHardware.DriveInformation);
      return AddNamePrefix(prefix, systemAndShelvesAndDisks);
    }

    public static string AddNamePrefix(string name, string victim)
    {
      return string.Format("{0}: {1}", name, victim);
    }

    public static AbstractBullet MakeBulletForPoolHardware(IPoolHardware poolHardware)
    {
      return new AbstractBullet(DescribePoolNode(poolHardware));
    }

    public static string DescribePoolNode(IPoolHardware poolHardware)
    {
      // A pool with no dedicated systems is described by its shelves and drives alone.
      if(HasStorageSystems(poolHardware.PoolDedicatedStorageSystemInformation))
        return DescribeStorageSystemAndShelvesAndDisks(poolHardware.PoolDedicatedStorageSystemInformation, poolHardware.ShelfInformation, poolHardware.DriveInformation);
      else
        return DescribeShelvesAndDisks(poolHardware.ShelfInformation, poolHardware.DriveInformation);
    }

    public static string DescribeStorageSystem(StorageSystemInformation sysInfo)
    {
      // A count of 3 gives "3*" followed by the model name.
      return string.Format("{0}*{1}", sysInfo.TotalCount, sysInfo.ModelName);
    }

    public static string DescribeShelvesAndDisks(ShelfInformation shelfInfo, DriveInformation driveInfo)
    {
      // Fills the localized pattern with shelf count, drive count, marketing capacity in GB and
      // the drive speed name in lower case; with an English pattern of shelves, drives, capacity
      // and disks, 2 shelves of 24 drives at 600 read as 2 shelves with 24 600GB disks.
      return string.Format(Resources.SolutionVendorHardware_ShelvesAndDrives, shelfInfo.TotalCount, driveInfo.TotalCount, driveInfo.DriveVitalStatistics.MarketingCapacity_GB, driveInfo.DriveVitalStatistics.DriveSpeed.ToString().ToLower());
    }

    public static string DescribeStorageSystemAndShelvesAndDisks(StorageSystemInformation sysInfo, ShelfInformation shelfInfo, DriveInformation driveInfo)
    {
      return string.Format(Resources.SolutionVendorHardware_SystemAndShelvesAndDrives, DescribeStorageSystem(sysInfo), DescribeShelvesAndDisks(shelfInfo, driveInfo));
    }

    public static bool HasStorageSystems(StorageSystemInformation sysInfo)
    {
      // A null value or a zero count both count as no systems.
      return sysInfo != null && sysInfo.TotalCount > 0;
    }

    IEnumerable<AbstractBullet> GetSitesHardwareBullets()
    {
      return SitesHardware.Select(siteHardware => MakeSiteHardwareBullet(siteHardware));
    }
  }   
}
