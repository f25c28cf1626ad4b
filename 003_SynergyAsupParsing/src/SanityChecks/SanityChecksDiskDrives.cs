/*
 * Checks one drive row in this order: model identifier present and well formed, shelf bay set,
 * shelf set. The first failure throws through the parent and quotes the drive's device, serial and
 * model.
 */
using System;
using System.Text.RegularExpressions;
using System.Collections.Generic;
using pm=com.galdalor.pelnevan.synergy.ModelPortability;

namespace Synergy.AsupParsing.SanityChecks
{
	/// <summary>Implements sanity checking for disk drives.</summary>
	public class SanityChecksDiskDrives : SanityChecksOneAspect<pm.PortableModel.DiskDriveRow>
	{
		/// <summary>
		/// Not anchored, so an "X" plus digits with an optional "_digits" part anywhere in the text
		/// passes; "X123_ABC" matches on "X123", and "X123_45" matches whole.
		/// </summary>
		static Regex asupDriveModelMatcher = new Regex(@"X[0-9]+(?:_[0-9]+)?");
		
		string DriveInfo { get {
			var r = new List<string>();
			r.Add(RowPuller.PullRow("device", SUT, "ImportedDevice"));
			r.Add(RowPuller.PullRow("serial", SUT, "ImportedSerialNumber"));
			r.Add(RowPuller.PullRow("model", SUT, "ImportedModelIdentifier"));
			return String.Join(", ", r.ToArray());
		} }
		
		public override void Check()
		{
			CheckImportedModelIdentifier();
			CheckDriveBay();
			CheckShelfMembership();
		}
		
		static bool IsImportedModelIdentifierOK(string identifier)
		{
			return asupDriveModelMatcher.Match(identifier).Success;
		}
		
		void CheckImportedModelIdentifier()
		{
			// Fail throws, so a null identifier never reaches the pattern test below.
			if (SUT.IsImportedModelIdentifierNull()) {
				Fail("Imported model identifier is null ({0})", DriveInfo);
			}
			if (! IsImportedModelIdentifierOK(SUT.ImportedModelIdentifier)) {
				Fail("Drive model identifier doesn't look right ({0})", DriveInfo);
			}
		}
		
		void CheckDriveBay()
		{
			if (SUT.IsShelfBayNull()) {
				Fail("Drive shelf bay is null ({0})", DriveInfo);
			}
		}
		
		void CheckShelfMembership()
		{
			if (SUT.IsShelfIdNull()) {
				Fail("Drive does not belong to shelf ({0})", DriveInfo);
			}
		}
	}
}
