/*
 * Declares marker attributes, two for classes and one for methods, where only AutoTest carries
 * data, a Disabled switch.
 */
using System;

namespace GaldaLor.Synergy.EfficiencyPlugin.Reporting
{
	[AttributeUsage(AttributeTargets.Class, Inherited = false, AllowMultiple = false)]
	public sealed class AutomaticAttribute : Attribute
	{
		public AutomaticAttribute()
		{
		}
	}

	[AttributeUsage(AttributeTargets.Class, Inherited = false, AllowMultiple = false)]
	public sealed class AutoTestAttribute : Attribute
	{
		/// <summary>
		/// Disabled starts false, so a class marked with this attribute counts as enabled unless
		/// set otherwise.
		/// </summary>
		public AutoTestAttribute()
		{
			Disabled = false;
		}

		public bool Disabled
		{
			get;
			set;
		}
	}

	[AttributeUsage(AttributeTargets.Method, Inherited = false, AllowMultiple = false)]
	public sealed class AutoTestInstanceCreatorAttribute : Attribute
	{
		public AutoTestInstanceCreatorAttribute()
		{
		}
	}
}
