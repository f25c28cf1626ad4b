/*
 * Lets callers find, at run time, the public types of an assembly that can be assigned to a given
 * type.
 */
using System;
using System.Collections.Generic;
using System.Linq;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic
{
    public static class ReflectionHelper
    {
        /// <summary>
        /// Returns all types in the given assembly which are subtypes of the given type.
        /// </summary>
        public static IEnumerable<Type> FindSubTypesOf<T>(this System.Reflection.Assembly a)
        {
            // Matches T itself, interfaces and abstract types too, not only concrete subclasses.
            return from t in a.GetExportedTypes() where typeof(T).IsAssignableFrom(t) select t;
        }
    }
}
