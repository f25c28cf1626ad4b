/*
 * Reads the key:value info section into a dictionary, one entry per line. When a null line signals
 * the end, it builds the sending controller in PortableModel from those entries. A missing
 * required key aborts with a failure exception. The partner keys are optional; when present they
 * make the model record a partnered system and name the partner. The controller is then handed to
 * SendingControllerFoundCallback, and a refusal check runs last, so the model is already updated
 * when a refusal is thrown.
 */
using System;
using System.Collections.Generic;
using static com.galdalor.pelnevan.synergy.ModelPortability.PortableModel;

namespace Synergy.AsupParsing
{
    internal class ParsesAsupInfo : ParsesAsupSections
    {
        private readonly Dictionary<string, string> _asupInfoMap;

        internal ParsesAsupInfo(AsupParser parser, string asupInfo) : base(parser, asupInfo)
        {
            NextLineHandler = HandleAllLines;
            _asupInfoMap = new Dictionary<string, string>();
        }

        /// <summary>
        /// Optional; when it is null, the found controller is simply not reported.
        /// </summary>
        public Action<ControllerRow> SendingControllerFoundCallback { get; set; }

        public Dictionary<string, string> AsupInfo
        {
            get { return _asupInfoMap; }
        }

        /// <summary>
        /// Returns null for an absent key instead of throwing.
        /// </summary>
        private static string TryGet(IDictionary<string, string> info, string key)
        {
            string value;
            return info.TryGetValue(key, out value) ? value : null;
        }

        /// <summary>
        /// Turns a missing key into a failure exception that names the key.
        /// </summary>
        private string GetOrComplain(IDictionary<string, string> info, string key)
        {
            try
            {
                return info[key];
            }
            catch (KeyNotFoundException)
            {
                throw Messenger.MakeFailureException("required key not found in asup_info ({0})", key);
            }
        }

        /// <summary>
        /// A null line means the end of input and triggers the model update; every other line is
        /// parsed as data.
        /// </summary>
        private void HandleAllLines(string line)
        {
            if (null != line)
            {
                ExtractInfo(line);
            }
            else
            {
                HandleEndOfFile();
            }
        }

        private void ExtractInfo(String line)
        {
            /*
             * # system_id:0118059971
             * # sys_model:FAS6080
             * # p0_system_id:0118059813
             * # sys_serialno:30010781
             * # sys_version:7.2.4P5
             */
            var data = Expressions.AsupInfo.LineSplitter.Split(line);
            // Only lines that split into exactly two parts are kept, so lines with no colon, or
            // with a colon inside the value, are dropped. A repeated key overwrites the earlier
            // value. Only trailing whitespace of the value is trimmed; the key is kept as it is.
            if (data.Length == 2)
            {
                AsupInfo[data[0]] = data[1].TrimEnd();
            }
        }

        private void HandleEndOfFile()
        {
            const string SYSTEM_ID_KEY = "system_id";
            const string SYSTEM_MODEL_KEY = "sys_model";
            const string HOSTNAME_KEY = "hostname";
            const string SOFTWARE_VERSION_KEY = "sys_version";
            const string CHASSIS_SERIAL_KEY = "sys_serialno";
            const string PARTNER_SYSTEM_ID_KEY = "p0_system_id";
            const string PARTNER_HOSTNAME_KEY = "p0_hostname";

            // All required keys are read before the model is touched, so a missing key aborts with
            // nothing added.
            string system_id = GetOrComplain(AsupInfo, SYSTEM_ID_KEY);
            string model = GetOrComplain(AsupInfo, SYSTEM_MODEL_KEY);
            string hostname = GetOrComplain(AsupInfo, HOSTNAME_KEY);
            string sw_version = GetOrComplain(AsupInfo, SOFTWARE_VERSION_KEY);
            string chassis_serial = GetOrComplain(AsupInfo, CHASSIS_SERIAL_KEY);
            string partner_system_id = TryGet(AsupInfo, PARTNER_SYSTEM_ID_KEY);
            string partner_hostname = TryGet(AsupInfo, PARTNER_HOSTNAME_KEY);


            ControllerRow sendingController;
            // An empty partner id counts as no partner.
            if (!string.IsNullOrEmpty(partner_system_id))
            {
                sendingController = PortableModel.AssertNewSystemFromImport(model, system_id, partner_system_id);
            }
            else
            {
                sendingController = PortableModel.AssertNewSystemFromImport(model, system_id);
            }
            // Identity fields go on the controller; model and software version go on its storage
            // system.
            StorageSystemRow system = sendingController.StorageSystemRow;
            sendingController.ImportedSystemID = system_id;
            sendingController.ImportedSerialNumber = chassis_serial;
            sendingController.Name = hostname;
            system.ImportedModel = model;
            system.ImportedOperatingSystemVersion = sw_version;

            // The partner is named before the callback, so the receiver gets a fully filled
            // system.
            FillInFoundPartnerDetails(partner_system_id, partner_hostname, system);
            OnSendingControllerFound(sendingController);

            // The refusal check runs last, after the model and the callback have been updated.
            new RefusesParsingByOntapVersionAndSystemModel(Messenger, AsupInfo).Check();
        }

        /// <summary>
        /// Finds the partner among the system's controllers by id and sets its name.
        /// partner_hostname comes from TryGet, so it may be null here.
        /// </summary>
        private void FillInFoundPartnerDetails(string partner_system_id, string partner_hostname, StorageSystemRow system)
        {
            ControllerRow partner = null;
            if (!string.IsNullOrEmpty(partner_system_id))
            {
                partner = system.GetControllerBySystemId(partner_system_id);
                partner.Name = partner_hostname;
            }
        }

        private void OnSendingControllerFound(ControllerRow sendingController)
        {
            if (null == SendingControllerFoundCallback) return;
            SendingControllerFoundCallback(sendingController);
        }
    }
}
