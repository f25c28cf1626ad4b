/*
 * Turns qtree status lines into volume and qtree rows of the shared portable model. Each non-null
 * line is matched against a pattern that yields a volume name, a qtree name and a security style,
 * and the three fields hold them for the helpers. The volume is found among this controller's
 * volumes or created, and a qtree row is then found or added under it.
 */
using System;
using System.Linq;
using System.Text.RegularExpressions;

using Synergy.AsupParsing.Expressions;

using static com.galdalor.pelnevan.synergy.ModelPortability.PortableModel;


namespace Synergy.AsupParsing
{
	public class ParseQtreeStatus: ParsesAsupSections
	{
		private string _volumeName;
		private string _qtreeName;
		private string _securityStyle;

		public ParseQtreeStatus(AsupParser parser, string qtreeStatus): base(parser, qtreeStatus)
		{
			NextLineHandler = new LineHandler(HandleAllLines);
		}

		private void HandleAllLines(string line)
		{
			if (line == null)
				return;
			ExtractInfo(line);
		}

		private void ExtractInfo(string line)
		{
			var match = QtreeStatus.LineSplitter.Match(line);
			if (!match.Success)
			    return;
			_volumeName = match.Groups["vol"].Value;
			_qtreeName = match.Groups["tree"].Value;
			_securityStyle = match.Groups["style"].Value;
			// A line with a blank qtree column describes the volume itself, so only the volume is
			// touched; otherwise the returned id links the qtree.
			var _vol_id_to_assoc_qtree = _VolumeIdOrZero__NewlyCreatedOnMiss();
			if (_qtreeName.Trim() != string.Empty)
				_QtreeId__NewlyCreatedOnMiss(_vol_id_to_assoc_qtree);
		}

		private VolumeRow _SeenVolumeRowWithControllerIfAny(string volumeName)
		{
			// Volumes without a controller id are skipped, so a same-named volume of another
			// controller is never reused.
			var volumeRow = (from vr in PortableModel.Volume.Cast<VolumeRow>()
							 where !vr.IsControllerIdNull() && vr.ControllerId == SendingController.ControllerId
				             where vr.Name.Equals(volumeName)
                             select vr).FirstOrDefault();
			return volumeRow;
		}

		private int _VolumeIdOrZero__NewlyCreatedOnMiss()
		{
	        var volumeRow = _SeenVolumeRowWithControllerIfAny(_volumeName);
            if (volumeRow == null) {
            	volumeRow = PortableModel.Volume.NewVolumeRow();
				volumeRow.Name = _volumeName;
                volumeRow.ControllerRow = SendingController;
				PortableModel.Volume.AddVolumeRow(volumeRow);
			}
			// Only the volume's own line sets its security style; qtree lines leave it as it was.
			if (string.IsNullOrEmpty(_qtreeName))
				volumeRow.SecurityStyle = _securityStyle;
			return volumeRow.VolumeId;
		}

		private QtreeRow _QtreeRowById(int volumeId, string qtreeName)
		{
			// Matching on both name and volume id keeps equally named qtrees on different volumes
			// apart.
			var qtreeRow = (from qr in PortableModel.Qtree.Cast<QtreeRow>() where qr.Name.Equals(qtreeName) && qr.VolumeId.Equals(volumeId) select qr).FirstOrDefault();
			return qtreeRow;
		}

		private int _QtreeId__NewlyCreatedOnMiss(int volumeId)
		{
			var qtreeRow = _QtreeRowById(volumeId, _qtreeName);
			// An existing qtree keeps the security style it was first recorded with.
			if (qtreeRow == null) {
				qtreeRow = PortableModel.Qtree.NewQtreeRow();
				qtreeRow.VolumeId = volumeId;
				qtreeRow.Name = _qtreeName;
				qtreeRow.SecurityStyle = _securityStyle;
				PortableModel.Qtree.AddQtreeRow(qtreeRow);
			}
			return qtreeRow.QtreeId;
		}
	}
}
