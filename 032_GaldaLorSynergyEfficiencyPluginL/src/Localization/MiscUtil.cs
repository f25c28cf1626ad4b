/*
 * Supplies property-grid attributes whose display names, descriptions and categories are given as
 * resource keys and resolved to localized text through one shared resource lookup. The
 * display-name and description attributes replace the stored key with the looked-up text the first
 * time their getter runs, and return that text from then on. The category attribute passes its key
 * to the framework's own localization hook. All lookups go through a lazily created singleton that
 * wraps a ResourceManager over this assembly's embedded resources.
 */
using System;
using System.ComponentModel;
using System.Globalization;
using System.Resources;


namespace GaldaLor.Synergy.EfficiencyPlugin.Logic.Localization
{
	/// <summary>
	/// Display Name localization support for PropertyGrid.
	/// </summary>
	/// <remarks>
	/// The usage of this class is mostly similar to that of the
	/// .NET <see cref="DescriptionAttribute"/>. For the purposes of
	/// internationalization, you should always derive from this class
	/// and hard-code the keys in your class. For example:
	/// 
	/// <example>
	/// <code lang="C#">
	/// /// Created resource file MyStrings.resx with a Display name property,
	/// /// with the resource key DisplayName1
	/// 
	/// /// A class in my code:
	/// public SomeClass
	/// {
	///	   [GaldaLorDisplayName("DisplayName1"),
	///	   	GaldaLorDescription("Description1")]
	///	   public SomeProperty { get;set;}
	/// }
	/// </code>
	/// </example>
	/// </remarks>
	[AttributeUsage(AttributeTargets.All, AllowMultiple=false, Inherited=true)]
	public sealed class GaldaLorDisplayNameAttribute : DisplayNameAttribute
	{
		/// <summary>
		/// Records that the stored value has already been swapped from key to looked-up text, so
		/// the lookup runs only once per attribute instance.
		/// </summary>
		bool localized;
		
		public GaldaLorDisplayNameAttribute(string resourceKey) : base(resourceKey)
		{
			localized = false;
		}
		
		public override string DisplayName
		{
			get
			{
				// After this block DisplayNameValue holds the lookup result rather than the key,
				// so running the lookup on it a second time would treat that text as a key.
				if (!localized)
				{
					localized = true;
					//Localization code		
					DisplayNameValue = ResourceLoader.GetString(DisplayNameValue) ?? DisplayNameValue;
				}
				return base.DisplayName;
			}
		}
	}

    /// <summary>
    /// Class supporting localization of the categories
    /// </summary>
    [AttributeUsage(AttributeTargets.All, AllowMultiple=false, Inherited=true)]
    public sealed class GaldaLorCategoryAttribute : CategoryAttribute
    {
        public GaldaLorCategoryAttribute(string name) : base(name)
        {
        }

        /// <summary>
        /// CategoryAttribute calls this once, the first time Category is read. If the lookup
        /// returns null, the framework falls back to the key itself.
        /// </summary>
        protected override string GetLocalizedString(string name)
        {
            //Localization code
            return ResourceLoader.GetString(name);
        }
    }
    #region Description Attribute

    /// <summary>
    /// Description localization support for PropertyGrid.
    /// </summary>
    /// <remarks>
    /// The usage of this class is mostly similar to that of the
    /// .NET <see cref="DescriptionAttribute"/>. For the purposes of
    /// internationalization, you should always derive from this class
    /// and hard-code the keys in your class. For example:
    /// 
    /// <example>
    /// <code lang="C#">
    /// /// Created resource file MyStrings.resx with a Description property,
    /// /// with the resource key Description1
    /// 
    /// /// A class in my code:
    /// public SomeClass
    /// {
    ///	   [GaldaLorDescription("Description1")]
    ///	   public SomeProperty { get;set;}
    /// }
    /// </code>
    /// </example>
    /// </remarks>
    [AttributeUsage(AttributeTargets.All, AllowMultiple = false, Inherited = true)]
    public sealed class GaldaLorDescriptionAttribute : DescriptionAttribute
    {
        private bool localized;

        public GaldaLorDescriptionAttribute(string resourceKey)
            : base(resourceKey)
        {
            localized = false;
        }

        public override string Description
        {
            get
            {
                // Same one-time swap as the display-name attribute: DescriptionValue changes from
                // key to text on the first read.
                if (!localized)
                {
                    localized = true;
                    //Localization code
                    DescriptionValue = ResourceLoader.GetString(DescriptionValue) ?? DescriptionValue;
                }
                return base.Description;
            }
        }
    }

    #endregion


    #region ResourceLoader class
    public sealed class ResourceLoader
    {
        #region Singleton stuff
        
        private static ResourceLoader loader = null;
        private static object internal_lock = new Object();

        /// <summary>
        /// Private, so GetLoader is the only way an instance is made. The base name selects the
        /// compiled Resources table inside this same assembly.
        /// </summary>
        private ResourceLoader()
        {
            resourceManager = new ResourceManager("GaldaLor.Synergy.EfficiencyPlugin.Logic.Properties.Resources", 
                this.GetType().Assembly);
        }
        
        private System.Resources.ResourceManager Resources
        {
            get	        { return resourceManager; }
        }
        
        /// <summary>
        /// Passes a null culture, which makes ResourceManager use the current UI culture. A key
        /// missing from the resources yields null.
        /// </summary>
        public static string GetString(string name)
        {    
            ResourceLoader res = GetLoader();
            string text = null;            
            
            if (res != null) 
                text = res.Resources.GetString(name, null);            
                         
            return text;
        }
        

        /// <summary>
        /// Resolves against an explicit culture instead of the thread's UI culture, e.g. to fetch a
        /// string in a language other than the running UI's.
        /// </summary>
        public static string GetString(CultureInfo culture, string name)
        {
            ResourceLoader res = GetLoader();
            string text = null;
            
            if (res != null) 
                text = res.Resources.GetString(name, culture);    
            
            return text;
        }


        /// <summary>
        /// Creates the single instance on first use. The second null check inside the lock means a
        /// thread that waited on the lock does not build another instance after the first thread
        /// has built one.
        /// </summary>
        private static ResourceLoader GetLoader()
        {
            if (loader == null)
            {
                lock (internal_lock)
                {
                    if (loader == null)
                    {
                        loader = new ResourceLoader();
                    }
                }
            }
            
            return loader;
        }
        #endregion		

        private ResourceManager resourceManager;	
    }

    #endregion
}
