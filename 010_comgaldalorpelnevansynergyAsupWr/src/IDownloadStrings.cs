/*
 * Declares the cancel callback type used by searches and an interface for downloading a string
 * from an address under a cache policy.
 */
using System;
using System.Net.Cache;

namespace com.galdalor.pelnevan.synergy.AsupWrangler
{
    public delegate Boolean CancelWantedDelegate();

    public interface IDownloadStrings
    {
        RequestCachePolicy CachePolicy      { get; set; }

        String DownloadString(String address);
    }
}
