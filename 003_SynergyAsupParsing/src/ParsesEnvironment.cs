/*
 * Reads the shelf environment section line by line as a state machine. Each handler tests the
 * current line against the environment expressions, records shelf details and then sets
 * NextLineHandler to the state that reads the next line. Two layouts are accepted. In one, a shelf
 * block header is followed by drive lines that name devices directly. In the other, a channel
 * block holds shelf records and then a shelf mapping that lists drive addresses per shelf number.
 * Drives are attached to shelves only when the sending controller already has them in the model,
 * and shelf rows are found or created by serial number through indexes built on first use.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text.RegularExpressions;

using EnvironmentExpressions = Synergy.AsupParsing.Expressions.EnvironmentSection;
using PM = com.galdalor.pelnevan.synergy.ModelPortability.PortableModel;
using Synergy.AsupParsing.Expressions;

namespace Synergy.AsupParsing
{
    public class ParsesEnvironment : ParsesAsupSections
    {
        #region Record Types

        /// <summary>
        /// Holds what the channel and shelf lines say about one shelf until drives are attached to
        /// it; MakeShelf copies ShelfType, ModuleType and SerialNumber into the model row.
        /// </summary>
        private class ShelfDetails
        {
            public string Channel { get; set; }
            public int Number { get; set; }
            public string ModuleType { get; set; }
            public string ShelfType { get; set; }
            /// <summary>
            /// Preset for EFH modules, whose product serial line may be absent; for other shelves
            /// it is filled from a serial line.
            /// </summary>
            public string SerialNumber { get; set; }
        }

        #endregion

        #region Constructors

        public ParsesEnvironment(AsupParser parser, string environment) : base(parser, environment)
        {
            // Parsing starts by waiting for either layout.
            NextLineHandler = FindChannelBlockStartLineOrNewShelfBlockHeader;
        }

        #endregion

        #region Methods

        /// <summary>
        /// Start state. Ending input here fails, even for an empty section. A new shelf block
        /// header is tried before a channel block start. Any other line leaves the state unchanged,
        /// so it is skipped.
        /// </summary>
        private void FindChannelBlockStartLineOrNewShelfBlockHeader(string line)
        {
            ComplainAboutEOF("channel block");
            if (FoundAndHandledNewShelfBlockHeader())
            {
                return;
            }

            FoundAndHandledChannelBlockStartLine();
        }

        /// <summary>
        /// Entered when a shelf block header did not carry the serial itself. The very next line
        /// must supply it, otherwise parsing fails with that line in the message.
        /// </summary>
        private void FindShelfSerialNumberInBlockHeader(string line)
        {
            const string waitingFor = "shelf serial number";

            ComplainAboutEOF(waitingFor);

            if (FoundAndHandledShelfSerialNumberInBlockHeader())
            {
                return;
            }

            throw Messenger.MakeFailureException("couldn't find shelf serial number in line: {0}", line);
        }

        /// <summary>
        /// Inside a shelf block, drive lines are attached to currentShelf until another header or a
        /// channel block start switches state. Unmatched lines are skipped, and end of input in
        /// this state raises a failure.
        /// </summary>
        private void FindDriveLineInNewShelfBlock(string line)
        {
            const string waitingFor = "new shelf drive line, shelf block header, or channel";

            ComplainAboutEOF(waitingFor);

            if (FoundAndHandledDriveLineInNewShelfBlock())
            {
                return;
            }

            if (FoundAndHandledNewShelfBlockHeader())
            {
                return;
            }

            FoundAndHandledChannelBlockStartLine();
        }

        /// <summary>
        /// Entered after a channel reported no shelf environment. End of input is accepted here,
        /// only a new channel block start moves on, and other lines are skipped.
        /// </summary>
        private void FindChannelBlockStartLine(string line)
        {
            if (FoundAndHandledEOF())
            {
                return;
            }

            FoundAndHandledChannelBlockStartLine();
        }

        /// <summary>
        /// Waits for the first shelf record of a channel. End of input is accepted, a channel may
        /// be followed directly by another channel block, and other lines are skipped.
        /// </summary>
        private void FindShelfChannelLine(string line)
        {
            if (FoundAndHandledEOF()) return;

            if (FoundAndHandledShelfChannelLine()) return;

            FoundAndHandledChannelBlockStartLine();
        }

        /// <summary>
        /// The line after a shelf channel line must carry the shelf number, because currentShelf
        /// was created without one and the mapping lookup matches on it.
        /// </summary>
        private void FindShelfNumberLine(string line)
        {
            const string waitingFor = "shelf number";

            ComplainAboutEOF(waitingFor);

            if (FoundAndHandledShelfNumberLine())
            {
                return;
            }

            throw Messenger.MakeFailureException("Couldn't find shelf number line after Channel: {0}", currentChannel);
        }

        /// <summary>
        /// Module, product identification and serial lines must come in that order. Non-matching
        /// lines in between are skipped, but end of input, another shelf or another channel fails.
        /// </summary>
        private void FindModuleTypeLine(string line)
        {
            const string waitingFor = "module type line";

            ComplainAboutTerminators(waitingFor);

            FoundAndHandledModuleTypeLine();
        }

        private void FindProductIdentificationLine(string line)
        {
            const string waitingFor = "product identification line";

            ComplainAboutTerminators(waitingFor);

            FoundAndHandledProductIdentificationLine();
        }

        /// <summary>
        /// A new channel always fails here. For an EFH module the serial may be missing, so a
        /// mapping start or the next shelf record ends the shelf instead. For other modules, the
        /// next shelf record before a serial fails.
        /// </summary>
        private void FindProductSerialNumberLine(string line)
        {
            const string waitingFor = "product serial number line";

            ComplainAboutChannelBlockStartLine(waitingFor);
            if (canSkipProductSerialNumber)
            {
                if (FoundAndHandledShelfMappingStartLine()) return;
                if (FoundAndHandledShelfChannelLine()) return;
            }
            else
            {
                ComplainAboutShelfChannelLine(waitingFor);
            }

            FoundAndHandledProductSerialNumberLine();
        }

        /// <summary>
        /// After a complete shelf record, either the mapping for the channel begins or another
        /// shelf record on the same channel follows; other lines are skipped.
        /// </summary>
        private void FindShelfMappingStartLineOrShelfChannelLine(string line)
        {
            const string waitingFor = "shelf or shelf mapping";

            ComplainAboutEOF(waitingFor);
            ComplainAboutChannelBlockStartLine(waitingFor);

            if (FoundAndHandledShelfMappingStartLine()) return;

            FoundAndHandledShelfChannelLine();
        }

        /// <summary>
        /// Blank lines are skipped. Every other line must be a new channel, a mapping row, or the
        /// no-environment notice, which closes the channel and waits for the next channel start;
        /// anything else fails with the line.
        /// </summary>
        private void FindShelfMappingLine(string line)
        {
            if (string.IsNullOrEmpty(line))
            {
                return;
            }

            if (FoundAndHandledChannelBlockStartLine())
            {
                return;
            }

            if (FoundAndHandledShelfMappingLine()) return;

            if (line.Contains("No shelf environment available from channel"))
            {
                EndChannelSection();
                NextLineHandler = FindChannelBlockStartLine;
                return;
            }

            throw Messenger.MakeFailureException("Invalid line found searching for shelf mapping line ({0})", line);
        }

        #region Terminator Complaints

        /// <summary>
        /// End of input is tested first because the other matchers read Line and would throw on
        /// null before a useful message could be given.
        /// </summary>
        private void ComplainAboutTerminators(string waitingFor)
        {
            ComplainAboutEOF(waitingFor);
            ComplainAboutShelfChannelLine(waitingFor);
            ComplainAboutChannelBlockStartLine(waitingFor);
        }

        /// <summary>
        /// A null Line marks end of input, the same test FoundAndHandledEOF makes without failing.
        /// </summary>
        private void ComplainAboutEOF(string waitingFor)
        {
            if (Line == null)
            {
                throw Messenger.MakeFailureException("Hit EOF waiting for {0}", waitingFor);
            }
        }

        private void ComplainAboutShelfChannelLine(string waitingFor)
        {
            if (FoundAndHandledShelfChannelLine())
            {
                throw Messenger.MakeFailureException("Hit new shelf block waiting for {0}", waitingFor);
            }
        }

        private void ComplainAboutChannelBlockStartLine(string waitingFor)
        {
            if (FoundAndHandledChannelBlockStartLine())
            {
                throw Messenger.MakeFailureException("Hit new channel block waiting for {0}", waitingFor);
            }
        }

        #endregion

        #region FoundAndHandled Methods

        /// <summary>
        /// Matches a header that carries channel and shelf groups and closes the previous shelf
        /// first, so drive lines never reach a stale shelf. This shelf is not added to
        /// knownShelvesOnCurrentChannel because its drive lines name devices directly.
        /// </summary>
        private bool FoundAndHandledNewShelfBlockHeader()
        {
            return FoundAndHandled(EnvironmentExpressions.NewShelfBlockHeader, match =>
            {
                EndShelfSection(); // break to insert new shelf!

                currentChannel = match.Groups["channel"].Value;
                currentShelf = new ShelfDetails
                {
                    Channel = currentChannel,
                    Number = Convert.ToInt32(match.Groups["shelf"].Value),
                };

                // The same header line is also tried against the serial expression. A header that
                // holds the serial moves straight to drive lines; otherwise the serial is expected
                // on the next line.
                if (FoundAndHandledShelfSerialNumberInBlockHeader())
                {
                    NextLineHandler = FindDriveLineInNewShelfBlock;
                }
                else
                {
                    NextLineHandler = FindShelfSerialNumberInBlockHeader;
                }
            });
        }

        private bool FoundAndHandledShelfSerialNumberInBlockHeader()
        {
            return FoundAndHandled(EnvironmentExpressions.ShelfSerialNumberInBlockHeader, match =>
            {
                currentShelf.SerialNumber = match.Groups["serial"].Value;
                NextLineHandler = FindDriveLineInNewShelfBlock;
            });
        }

        /// <summary>
        /// Each drive line supplies a full device name, so no address conversion is needed; devices
        /// the controller does not have are ignored by AssignDiskToShelf.
        /// </summary>
        private bool FoundAndHandledDriveLineInNewShelfBlock()
        {
            return FoundAndHandled(EnvironmentExpressions.DriveLineInNewShelfBlock, (match => AssignDiskToShelf(currentShelf, match.Groups["device"].Value)));
        }

        /// <summary>
        /// Closes the whole previous channel, including its known shelf list, before any shelf of
        /// the new channel is recorded, so shelf numbers are only looked up within one channel.
        /// </summary>
        private bool FoundAndHandledChannelBlockStartLine()
        {
            return FoundAndHandled(EnvironmentExpressions.ChannelBlockStartLine, match =>
            {
                // Flush our buffered shelf statement info since we are about to change channels
                EndChannelSection();

                //pick up next channel
                currentChannel = match.Groups["channel_identifier"].Value;

                //create our known shelf list
                knownShelvesOnCurrentChannel = new List<ShelfDetails>();

                NextLineHandler = FindShelfChannelLine;
            });
        }

        private bool FoundAndHandledShelfChannelLine()
        {
            // A line naming both Channel and Shelf is never taken as a shelf record, even if the
            // shelf channel expression would match it, which leaves such lines to the other
            // matchers.
            if (Line.Contains("Channel") && Line.Contains("Shelf"))
            {
                return false;
            }

            return FoundAndHandled(EnvironmentExpressions.ShelfChannelLine, match =>
            {
                string newChannelId = match.Groups["channel_identifier"].Value;
                // A shelf record naming a channel other than the current channel block fails
                // rather than starting a new channel.
                if (!newChannelId.Equals(currentChannel))
                {
                    throw Messenger.MakeFailureException("channel ID mismatch");
                }
                
                // Flush our buffered shelf statement info since we are about to change the shelf
                EndShelfSection();

                // New shelf with no shelf number
                currentShelf = new ShelfDetails
                {
                    Channel = currentChannel,
                };

                // Record it in the list of known shelves
                knownShelvesOnCurrentChannel.Add(currentShelf);

                // Wait for the shelf number line
                NextLineHandler = FindShelfNumberLine;
            });
        }

        private bool FoundAndHandledShelfNumberLine()
        {
            return FoundAndHandled(EnvironmentExpressions.ShelfNumberLine, match =>
            {
                // Convert.ToInt32 throws when the group is not a valid integer.
                currentShelf.Number = Convert.ToInt32(match.Groups["shelfNumber"].Value);
                NextLineHandler = FindModuleTypeLine;
            });
        }

        private bool FoundAndHandledModuleTypeLine()
        {
            return FoundAndHandled(EnvironmentExpressions.ModuleTypeLine, match =>
            {
                var moduleType = match.Groups["module_type"].Value;
                currentShelf.ModuleType = moduleType;

                // EFH is the only module type for which the product serial line may be skipped;
                // the serial is preset so the shelf has a non-null serial if no serial line
                // follows.
                if (moduleType.Equals("EFH"))
                {
                    currentShelf.SerialNumber = string.Empty;
                    canSkipProductSerialNumber = true;
                }

                NextLineHandler = FindProductIdentificationLine;  // These three lines (module, product id, and serial) are optionally present in some cases.
            });
        }

        private bool FoundAndHandledProductIdentificationLine()
        {
            return FoundAndHandled(EnvironmentExpressions.ProductIdentificationLine, match =>
            {
                currentShelf.ShelfType = match.Groups["shelf_type"].Value;
                NextLineHandler = FindProductSerialNumberLine; // ditto
            });
        }

        private bool FoundAndHandledProductSerialNumberLine()
        {
            return FoundAndHandled(EnvironmentExpressions.ProductSerialNumberLine, match =>
            {
                currentShelf.SerialNumber = match.Groups["shelf_serial"].Value;
                NextLineHandler = FindShelfMappingStartLineOrShelfChannelLine; // ditto
            });
        }

        private bool FoundAndHandledShelfMappingStartLine()
        {
            return FoundAndHandled(EnvironmentExpressions.ShelfMappingStartLine, match =>
            {
                // The mapping must belong to the channel being parsed. Only the current shelf is
                // closed; the shelves recorded for the channel stay listed for the mapping rows.
                string channelSectionForWhichMappingStarted = match.Groups["channel"].Value;
                if (!channelSectionForWhichMappingStarted.Equals(currentChannel))
                {
                    throw Messenger.MakeFailureException("Shelf mapping start line doesn't match current channel ({0} != {1})", 
                        channelSectionForWhichMappingStarted, 
                        currentChannel);
                }

                EndShelfSection();

                NextLineHandler = FindShelfMappingLine;
            });
        }

        private bool FoundAndHandledShelfMappingLine()
        {
            return FoundAndHandled(EnvironmentExpressions.ShelfMappingLine, match =>
            {
                var shelfNumber = Convert.ToInt32(match.Groups["shelf_number"].Value);
                // Single throws when no shelf, or more than one, on this channel has the number,
                // so a mapping row for an unrecorded or repeated shelf number fails.
                var shelfInfo = knownShelvesOnCurrentChannel.Single(s => s.Channel.Equals(currentChannel) && s.Number.Equals(shelfNumber));

                // Addresses are split on whitespace and only all-digit tokens are used; for
                // example "16 17 x 18" attaches the drives at addresses 16, 17 and 18 of that
                // shelf.
                var driveAddressDecimals = Regex.Split(
                    match.Groups["addresses"].Value, @"\s+");

                var numberDetector = new Regex(@"^[0-9]+$");
                foreach (string x in driveAddressDecimals)
                {
                    if (numberDetector.Match(x).Success)
                    {
                        AssignDiskToShelf(shelfInfo, Convert.ToInt32(x));
                    }
                }
            });
        }

        private bool FoundAndHandledEOF()
        {
            return Line == null;
        }

        #endregion

        #region Shelf and Drive Connector Methods

        /// <summary>
        /// Used by the mapping rows: turns a shelf address into a device name before the shared
        /// attach step.
        /// </summary>
        private void AssignDiskToShelf(ShelfDetails shelfInfo, int diskAddress)
        {
            var device = DetermineDiskDevice(shelfInfo, diskAddress);
            AssignDiskToShelf(shelfInfo, device);
        }

        /// <summary>
        /// Attaches only drives already in the model for the sending controller. The shelf row is
        /// reused by serial or created on first use, so shelves reporting the same serial share one
        /// row, and a drive listed twice keeps the last shelf.
        /// </summary>
        private void AssignDiskToShelf(ShelfDetails shelfInfo, string device)
        {
            var diskRow = FindDriveByDevice(device);  // is this assigned to us?
            if (diskRow == null) return;

            var shelfRow = FindShelfBySerial(shelfInfo.SerialNumber);
            if (shelfRow == null)
            {
                shelfRow = MakeShelf(shelfInfo);
            }
            diskRow.ShelfRow = shelfRow;
        }

        /// <summary>
        /// Called only after FindShelfBySerial, which guarantees shelfCache exists before the new
        /// row is added to it under its serial.
        /// </summary>
        private PM.ShelfRow MakeShelf(ShelfDetails shelfInfo)
        {
            var shelfRow = PortableModel.Shelf.NewShelfRow();

            shelfRow.ImportedModelIdentifier = shelfInfo.ShelfType;
            shelfRow.ImportedModuleIdentifier = shelfInfo.ModuleType;
            shelfRow.ImportedSerialNumber = shelfInfo.SerialNumber;

            // Slot count and DM_ShelfId start at zero, and the row belongs to the sending
            // controller's storage system.
            shelfRow.DriveSlotCount = 0;
            shelfRow.DM_ShelfId = 0;
            shelfRow.StorageSystemId = SendingController.StorageSystemId;

            PortableModel.Shelf.AddShelfRow(shelfRow);
            shelfCache[shelfRow.ImportedSerialNumber] = shelfRow;

            return shelfRow;
        }

        private string DetermineDiskDevice(ShelfDetails shelfInfo, int diskAddress)
        {
            if (shelfInfo == null) throw new ArgumentNullException("shelfInfo");
            // Only ESAS devices include the zero-padded shelf number, and the comparison is
            // case-sensitive: channel 0a, shelf 3, address 17 gives 0a.03.17 for ESAS and 0a.17
            // for any other module.
            return shelfInfo.ModuleType.Equals("ESAS") ?
                string.Format("{0}.{1}.{2}", shelfInfo.Channel, shelfInfo.Number.ToString().PadLeft(2, '0'), diskAddress) :
                string.Format("{0}.{1}", shelfInfo.Channel, diskAddress);
        }

        /// <summary>
        /// Returns null for devices not mapped to a drive of the sending controller, which
        /// AssignDiskToShelf treats as a drive to skip.
        /// </summary>
        private PM.DiskDriveRow FindDriveByDevice(string device)
        {
            InitializeDriveCacheIfRequired();

            if (driveCache.ContainsKey(device))
            {
                return driveCache[device];
            }

            return null;
        }

        private PM.ShelfRow FindShelfBySerial(string serialNumber)
        {
            InitializeShelfCacheIfRequired();

            if (shelfCache.ContainsKey(serialNumber))
            {
                return shelfCache[serialNumber];
            }

            return null;
        }

        /// <summary>
        /// Built once from every drive in the model. Each drive is indexed under every device name
        /// it has for the sending controller, and a device shared by two drives keeps the later
        /// drive.
        /// </summary>
        private void InitializeDriveCacheIfRequired()
        {
            if (driveCache != null) return;

            driveCache = new Dictionary<string, PM.DiskDriveRow>();
            foreach (PM.DiskDriveRow drive in PortableModel.DiskDrive)
            {
                foreach (var device in drive.GetDevicesForController(SendingController))
                {
                    driveCache[device] = drive;
                }
            }
        }

        /// <summary>
        /// Indexes the shelves already in the model by serial; a later row with the same serial
        /// replaces an earlier one, and MakeShelf adds each new row.
        /// </summary>
        private void InitializeShelfCacheIfRequired()
        {
            if (shelfCache != null) return;

            shelfCache = new Dictionary<string, PM.ShelfRow>();
            foreach (PM.ShelfRow row in PortableModel.Shelf)
            {
                shelfCache[row.ImportedSerialNumber] = row;
            }
        }

        #endregion
        
        #region Helper Methods

        /// <summary>
        /// Tests the current Line rather than the handler's argument and runs the action only on a
        /// match; callers use the returned flag to stop trying other expressions.
        /// </summary>
        private bool FoundAndHandled(Regex regex, Action<Match> action)
        {
            Match match = regex.Match(Line);

            if (match.Success)
                action(match);

            return match.Success;
        }

        /// <summary>
        /// Clears only the current shelf; the shelves listed for the channel remain until the
        /// channel ends.
        /// </summary>
        private void EndShelfSection()
        {
            currentShelf = null;
        }

        private void EndChannelSection()
        {
            EndShelfSection();
            currentChannel = null;
            knownShelvesOnCurrentChannel = null;
        }

        #endregion

        #region Helper Variables

        /// <summary>
        /// Channel from the latest channel block start or shelf block header; shelf records and
        /// mapping start lines are checked against it.
        /// </summary>
        private string currentChannel;
        /// <summary>
        /// Shelves recorded in the current channel block, searched by number when mapping rows
        /// arrive; null outside a channel block.
        /// </summary>
        private List<ShelfDetails> knownShelvesOnCurrentChannel;
        private ShelfDetails currentShelf;
        /// <summary>
        /// Set when an EFH module line is read.
        /// </summary>
        private bool canSkipProductSerialNumber;

        /// <summary>
        /// Both indexes are built on first lookup and then kept by this parser.
        /// </summary>
        private Dictionary<string, PM.DiskDriveRow> driveCache;
        private Dictionary<string, PM.ShelfRow> shelfCache;

        #endregion
        #endregion
    }
}
