/*
 * ForEach over any sequence, as the slide helpers and the engine's clipboard support call it.
 */
using System;
using System.Collections.Generic;

namespace GaldaLor.Synergy.EfficiencyPlugin.Reporting
{
	public static class EnumerableExtensions
	{
		public static void ForEach<T>(this IEnumerable<T> items, Action<T> action)
		{
			foreach (T item in items) {
				action(item);
			}
		}
	}
}
