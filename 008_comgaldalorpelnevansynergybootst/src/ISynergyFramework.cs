/*
 * Defines what a bootstrap host calls on the framework: building the main form, logging metric
 * records, taking command-line arguments and handling application startup, next-instance and
 * shutdown.
 */
using com.galdalor.CBT;
using System;
using System.Windows.Forms;
using System.Collections.ObjectModel;
using Microsoft.VisualBasic.ApplicationServices;

namespace com.galdalor.pelnevan.synergy.bootstrap
{
    public interface ISynergyFramework
    {
        Form createMainForm();
        void logMetricData(string strID, int nCode, int nSubCode, string strData);
        void onInitialize(ReadOnlyCollection<string> commandLineArgs);
        void startup(object sender, StartupEventArgs e);
        void startupNextInstance(object sender, StartupNextInstanceEventArgs e);
        void shutdown(object sender, EventArgs e);
    }
}
