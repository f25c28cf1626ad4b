/*
 * Flattens an object's public instance properties into object and property pairs. It walks into
 * any property whose type shares a namespace with the runtime type of the object holding it. A
 * nested value that yields no pairs is reported as the property itself.
 */
#region Using Directives

using System.Collections.Generic;
using System.Reflection;

#endregion

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic
{
    public class PropertyMap
    {
        public object Object;

        public PropertyInfo Property;

        public static IEnumerable<PropertyMap> GetProperties(object o, bool recurse)
        {
            var properties = o.GetType().GetProperties(
                BindingFlags.Instance |
                BindingFlags.Public);

            foreach (var property in properties)
            {
                var count = 0;
                if (recurse && o.GetType().Namespace == property.PropertyType.Namespace)
                {
                    var o2 = property.GetValue(o, null);
                    foreach (var kv in o2 == null ? new PropertyMap[0] : GetProperties(o2, true))
                    {
                        count++;
                        yield return kv;
                    }
                }
                // Count stays 0 when recursion is off, when the namespaces differ, or when the
                // nested object has no public properties.
                if (count == 0)
                {
                    yield return new PropertyMap { Object = o, Property = property };
                }
            }
        }
    }
}
