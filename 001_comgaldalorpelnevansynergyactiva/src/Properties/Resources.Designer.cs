namespace com.galdalor.pelnevan.synergy.activationCleanupTool.Properties {
    /// <summary>
    ///   A strongly-typed resource class, for looking up localized strings, etc.
    /// </summary>
    internal class Resources {
        private static global::System.Resources.ResourceManager resourceMan;

        internal static global::System.Resources.ResourceManager ResourceManager {
            get {
                if (object.ReferenceEquals(resourceMan, null)) {
                    resourceMan = new global::System.Resources.ResourceManager("com.galdalor.pelnevan.synergy.activationCleanupTool.Properties.Resources", typeof(Resources).Assembly);
                }
                return resourceMan;
            }
        }

        internal static global::System.Drawing.Bitmap IMG_ROPE {
            get {
                return ((global::System.Drawing.Bitmap)(ResourceManager.GetObject("IMG_ROPE")));
            }
        }
    }
}
