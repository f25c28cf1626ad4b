/*
 * Plain data holder for one bundle's identifying details: host name and serial, bundle ID, subject
 * and date.
 */
using System;

namespace com.galdalor.pelnevan.synergy.AsupWrangler
{
    public class AsupDetails
    {
        public string HostName { get; set; }
        public string HostSerial { get; set; }
        public string AsupID { get; set; }
        public string Subject { get; set; }
        public DateTime Date { get; set; }
    }
}
