/*
 * Base user control that holds an efficiency engine and runs the virtual ConsumeNewSiteHardware
 * whenever an engine is assigned or the engine reports a change to Results. Subclasses override
 * that one method to redraw.
 */
using System.Windows.Forms;
using GaldaLor.Synergy.EfficiencyPlugin.Logic;
using System.ComponentModel;

namespace GaldaLor.Synergy.EfficiencyPlugin.Interface.Workbench.Graphs
{
    public class UserControlConsumingEfficiencyEngine : UserControl, IConsumesEfficiencyEngine
    {
        private EfficiencyEngine engine;

        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public EfficiencyEngine EfficiencyEngine
        {
            get { return engine; }
            set
            {
                if (engine != null && engine != value)
                    engine.PropertyChanged -= new PropertyChangedEventHandler(Engine_PropertyChanged);
                if (value == null)
                {
                    engine = null;
                }
                else if (engine != value)
                {
                    engine = value;
                    engine.PropertyChanged += new PropertyChangedEventHandler(Engine_PropertyChanged);
                }
                // Runs after every assignment, including null and the same engine, so overrides
                // must handle a null engine.
                ConsumeNewSiteHardware();
            }
        }

        protected override void Dispose(bool disposing)
        {
            // A disposed control no longer listens to its engine.
            if (disposing && engine != null)
                engine.PropertyChanged -= new PropertyChangedEventHandler(Engine_PropertyChanged);
            base.Dispose(disposing);
        }

        public virtual void ConsumeNewSiteHardware()
        {
            // Virtual so that I can have a "Template Method".
        }

        private void Engine_PropertyChanged(object sender, PropertyChangedEventArgs e)
        {
            // Only a change to Results causes a redraw; other property changes are ignored.
            if (e.PropertyName == "Results")
            {
                this.ConsumeNewSiteHardware();
            }
        }
    }
}
