/*
 * Enables visual styles and runs the main form on an STA thread until it closes.
 */
using System;
using System.Windows.Forms;

namespace com.galdalor.pelnevan.synergy.activationCleanupTool
{
    static class Program
    {
        [STAThread]
        static void Main()
        {
            Application.EnableVisualStyles();
            Application.Run(new ui.frmMain());
        }
    }
}
