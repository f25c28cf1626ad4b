/*
 * Base for section parsers. It holds the AsupParser and passes through its sending controller,
 * shared model and messenger, so every section writes into one model for one controller.
 */
using com.galdalor.pelnevan.synergy.ModelPortability;

namespace Synergy.AsupParsing
{
    public abstract class ParsesAsupSections : GenericLineParsingStateMachine
    {
        AsupParser parser;

        /// <summary>
        /// The content goes to the base machine, and subclasses replace its first handler.
        /// </summary>
        protected ParsesAsupSections(AsupParser parser, string content)
            : base(content)
        {
            this.parser = parser;
            this.Content = content;
        }

        public PortableModel.ControllerRow SendingController {
            get {
                return parser.SendingController;
            }
        }

        public PortableModel PortableModel {
            get {
                return parser.PortableModel;
            }
        }

        public string Content {
            get;
            private set;
        }

        public AsupParsingMessenger Messenger
        {
            get {
                return parser.Messenger;
            }
        }



    }
}
