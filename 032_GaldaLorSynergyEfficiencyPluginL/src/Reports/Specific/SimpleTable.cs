/*
 * A table of string rows, each row a list of cells. Rows can be added from cell arrays or copied
 * from another table, and a table can be filled by reading the properties of an object that carry
 * a display-name attribute.
 */
using System.Collections.Generic;
using System.Linq;
using GaldaLor.Synergy.EfficiencyPlugin.Logic.Localization;
using GaldaLor.Synergy.EfficiencyPlugin.Reporting;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic.Reports.Specific
{
  public class SimpleTable : List<List<string>>
  {
    /// <summary>
    /// Copies each row into a new array, so later edits to the table do not reach the converted
    /// list.
    /// </summary>
    public static implicit operator List<string[]>(SimpleTable table)
    {
      return table.ConvertAll(l => l.ToArray());
    }

    public void Add(params string[] cells)
    {
      Add(cells.ToList());
    }

    public void Add(SimpleTable table)
    {
      foreach (var row in table)
        Add(row);
    }

    /// <summary>
    /// Only properties with a GaldaLorDisplayNameAttribute, inherited ones included, become rows of
    /// display name and value text; the first such attribute supplies the name, and a null value is
    /// written as an empty cell.
    /// </summary>
    public static SimpleTable BuildFromProperties(object o, bool recurse)
    {
      var result = new SimpleTable();
      var namedProperties = PropertyMap.GetProperties(o, recurse).
                Select(propMap => new { propMap, nameatts = propMap.Property.GetCustomAttributes(typeof(GaldaLorDisplayNameAttribute), true) }).
                Where(a => a.nameatts.Count() > 0).Select(a => new{ Property=a.propMap,DisplayName=(a.nameatts.First() as GaldaLorDisplayNameAttribute).DisplayName});
      foreach (var item in namedProperties)
      {
        var value = item.Property.Property.GetValue(item.Property.Object, null);
        if (value == null)
          value = "";
        result.Add(new[] { item.DisplayName, value.ToString() });
      }
      return result;
    }
  }
}
