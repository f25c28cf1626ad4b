/*
 * Checks one LUN row for a volume, a multi-protocol type and a space reservation state, in that
 * order, and fails at the first null with the LUN's FullPath quoted. The results checker runs it
 * on each LUN row but accepts a model with no LUNs.
 */
using Synergy.AsupParsing;
using pm=com.galdalor.pelnevan.synergy.ModelPortability;

namespace Synergy.AsupParsing.SanityChecks
{
	/// <summary>Implements sanity checking for LUNs.</summary>
	public class SanityChecksLuns : SanityChecksOneAspect<pm.PortableModel.LunRow>
	{		
		public override void Check()
		{
			CheckVolumeOwnership();
			CheckMultiProtocol();
			CheckSpaceReservation();
		}
				
		static string RepresentLunInfo(pm.PortableModel.LunRow lun)
		{
			return RowPuller.PullRow("path", lun, "FullPath");
		}		

		void CheckVolumeOwnership()
		{
			if (SUT.IsVolumeIdNull()) {
				Fail("LUN with no volume ({0})", RepresentLunInfo(SUT));
			}
		}
		
		void CheckMultiProtocol()
		{
			if (SUT.IsMultiProtocolTypeNull()) {
				Fail("LUN has no multi-protocol type ({0})", RepresentLunInfo(SUT));
			}
		}
		
		void CheckSpaceReservation()
		{
			if (SUT.IsSpaceReservationIsEnabledNull()) {
				Fail("LUN has no space reservation state ({0})", RepresentLunInfo(SUT));
			}
		}
	}
}
