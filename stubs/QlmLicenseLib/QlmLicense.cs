// Stand-in for the licence library QlmLicenseLib (the members part 025 calls). It accepts no
// licence key: every validation answers that the key "is invalid.". It stores no activation,
// so ReadKeys finds none, and its web calls always refuse. Nothing here makes or keeps a key.
using System;

namespace InteractiveStudios.QlmLicenseLib
{
    /// <summary>Status flags of the last validated key (the caller tests 2 = permanent and 64 = expired).</summary>
    [Flags]
    public enum ELicenseStatus
    {
        None = 0,
        Invalid = 1,
        Permanent = 2,
        Expired = 64
    }

    /// <summary>What a licence server's reply holds; the stand-in never fills one.</summary>
    public class LicenseInfo
    {
    }

    public class IsLicense
    {
        /// <summary>A key as the user typed it, with blanks removed and letters in upper case.</summary>
        public static string FormatLicenseKey(string licenseKey)
        {
            if (licenseKey == null) return string.Empty;
            return string.Concat(licenseKey.Split((char[])null, StringSplitOptions.RemoveEmptyEntries)).ToUpperInvariant();
        }
    }

    public class QlmLicense
    {
        private const string Refusal = "The licence server refused the request.";

        private int productID;
        private string productName = string.Empty;
        private int majorVersion;
        private int minorVersion;
        private ELicenseStatus status = ELicenseStatus.None;

        public string CommunicationEncryptionKey { get; set; }

        /// <summary>Days left on the last validated key: none was valid, so 0.</summary>
        public int DaysLeft => 0;

        /// <summary>Expiry of the last validated key: none was valid, so the earliest date.</summary>
        public DateTime ExpiryDate => DateTime.MinValue;

        /// <summary>The product that the next validation checks keys against.</summary>
        public void DefineProduct(int productID, string productName, int majorVersion, int minorVersion, string encryptionKey, string guid)
        {
            this.productID = productID;
            this.productName = productName ?? string.Empty;
            this.majorVersion = majorVersion;
            this.minorVersion = minorVersion;
            status = ELicenseStatus.None;
        }

        /// <summary>Accepts no key: the answer always says the key is invalid.</summary>
        public string ValidateLicenseEx(string licenseKey, string computerID)
        {
            status = ELicenseStatus.Invalid;
            return string.Format("The license key {0} for {1} {2}.{3} is invalid.", IsLicense.FormatLicenseKey(licenseKey), productName, majorVersion, minorVersion);
        }

        public ELicenseStatus GetStatus() => status;

        /// <summary>No key is valid, so no feature is enabled.</summary>
        public bool IsFeatureEnabled(int featureSet, int feature) => false;

        /// <summary>No activation is stored: there are no keys to read.</summary>
        public bool ReadKeys(ref string activationKey, ref string computerKey)
        {
            activationKey = string.Empty;
            computerKey = string.Empty;
            return false;
        }

        /// <summary>No activation is stored, so there is nothing to delete.</summary>
        public void DeleteKeys()
        {
        }

        /// <summary>The licence server refuses: no product list comes back.</summary>
        public void DownloadProducts(string webServiceUrl, DateTime lastModified, ref string response, ref string errorMessage)
        {
            response = "<NewDataSet />";
            errorMessage = Refusal;
        }

        /// <summary>The licence server refuses: the reply is an error.</summary>
        public void ActivateLicenseForUser(string webServiceUrl, string activationKey, string userEmail, string computerID,
            string computerName, string qlmVersion, string notes, string userData, ref string response)
        {
            response = "<error>" + Refusal + "</error>";
        }

        /// <summary>Reads a server reply; a refusal (the only reply there is) gives False and its text.</summary>
        public bool ParseResults(string response, ref LicenseInfo licenseInfo, ref string errorMessage)
        {
            string text = response ?? string.Empty;
            int start = text.IndexOf("<error>", StringComparison.Ordinal);
            int end = text.IndexOf("</error>", StringComparison.Ordinal);
            errorMessage = start >= 0 && end > start ? text.Substring(start + 7, end - start - 7) : "The reply holds no licence.";
            return false;
        }
    }
}
