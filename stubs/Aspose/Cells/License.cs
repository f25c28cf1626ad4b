// Stand-in for Aspose.Cells.License: there is no licence to set here, and none is accepted.
using System;
using System.IO;

namespace Aspose.Cells
{
    public class License
    {
        /// <summary>Accepts no licence: always throws, and nothing changes.</summary>
        public void SetLicense(Stream stream)
        {
            throw new InvalidOperationException("Aspose.Cells stand-in: no licence is accepted.");
        }
    }
}
