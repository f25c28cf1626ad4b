/*
 * Extension methods that turn a DataSet's rows into gzip-compressed XML bytes and load such bytes
 * back, leaving out the schema in both directions.
 */
using System.Data;
using System.IO;
using System.IO.Compression;

namespace com.galdalor.pelnevan.synergy.AsupWrangler
{
    public static class DataSetCompressor
    {
        /// <summary>
        /// This will use GZipStream to compress the DataSet's data, without the schema.
        /// <example>byte[] bytes = aDataSet.SerializeAndCompress();</example>
        /// </summary>
        /// <param name="dataSet"></param>
        /// <returns>An array containing the compressed serialization.</returns>
        public static byte[] SerializeAndCompress(this DataSet dataSet)
        {
            using (MemoryStream ms = new MemoryStream())
            {
                // The GZipStream must be disposed before ToArray, because disposing flushes the
                // last compressed block and the gzip trailer; reading earlier would give truncated
                // bytes.
                using (GZipStream gzipStream = new GZipStream(ms, CompressionMode.Compress))
                {
                    dataSet.WriteXml(gzipStream, XmlWriteMode.IgnoreSchema);
                }

                return ms.ToArray();
            }
        }

        /// <summary>
        /// This will take the bytes, decompress them using GZip, and load
        /// the XML, ignoring any schema, into the DataSet.
        /// </summary>
        /// <param name="dataSet">The DataSet to be loaded</param>
        /// <param name="bytes">An array containing the compressed serialization of the DataSet</param>
        public static void LoadCompressAndSerializedData(this DataSet dataSet, byte[] bytes)
        {
            // The buffer is opened read-only, so the caller's array is left unchanged.
            using (MemoryStream ms = new MemoryStream(bytes, false))
            {
                using (GZipStream gzipStream = new GZipStream(ms, CompressionMode.Decompress))
                {
                    // Clear empties every table but keeps the schema, which this load relies on:
                    // with IgnoreSchema, ReadXml fills only the tables and columns already
                    // defined.
                    dataSet.Clear();
                    dataSet.ReadXml(gzipStream, XmlReadMode.IgnoreSchema);
                }
            }
        } // LoadCompressAndSerializedData

    } // DataSetCompressor
}
