// Stand-in for Dundas Chart for Windows Forms: the enumerations the code names.
namespace Dundas.Charting.WinControl
{
    /// <summary>
    /// This stub lists only six chart types; the real library offers many more, such as Line and
    /// Pie.
    /// </summary>
    public enum SeriesChartType { Column, StackedColumn, StackedBar, StackedBar100, StackedArea, Doughnut }
    public enum ChartColorPalette { None, Pastel, SemiTransparent, Custom }
    public enum ChartDashStyle { NotSet, Dash, Solid }
    public enum DateTimeIntervalType { Auto }
    public enum Docking { Top, Right, Bottom, Left }
    public enum LegendDocking { Top, Right, Bottom, Left }
    public enum LegendStyle { Table, Column }
    public enum LegendTableStyle { Auto, Wide }
    public enum LightStyle { None, Realistic }
    public enum TickMarkStyle { Outside, None }
    public enum AxisEnabled { Auto, True, False }
    public enum BorderSkinStyle { None, Emboss }
    public enum ChartImageWrapMode { Tile, Unscaled }
}
