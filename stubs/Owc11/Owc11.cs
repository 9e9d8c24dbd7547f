// STAND-IN for the Office 2003 Web Components chart control: its interop types
// (Microsoft.Office.Interop.Owc11) and the hosted-control wrapper the form puts on its surface
// (AxMicrosoft.Office.Interop.Owc11.AxChartSpace, an AxHost around the ActiveX control). Both need
// Office and COM and cannot be had here (Mono's AxHost hosts no ActiveX control). Not part of the
// program, and not a chart renderer: only what FrmSaleChart2 and its designer use. AxChartSpace is a
// plain WinForms control that keeps the charts, series and data set on it; GetPicture gives a blank
// image of the asked size in the asked format. OcxState only keeps the AxHost.State the designer
// sets from the form's resources.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using System.Windows.Forms;

namespace Microsoft.Office.Interop.Owc11
{
    public enum ChartChartTypeEnum
    {
        chChartTypeColumnClustered,
        chChartTypeColumnClustered3D,
        chChartTypePieExploded,
        chChartTypePieExploded3D
    }

    public enum ChartDimensionsEnum
    {
        chDimCategories,
        chDimValues
    }

    public class ChCharts
    {
        private readonly List<ChChart> items = new List<ChChart>();

        /// <summary>Index is 0-based.</summary>
        public ChChart this[object Index] { get { return items[Convert.ToInt32(Index)]; } }

        public ChChart Add(object Index = null)
        {
            var chart = new ChChart();
            items.Insert(Index == null ? items.Count : Convert.ToInt32(Index), chart);
            return chart;
        }

        internal void Clear() { items.Clear(); }
    }

    public class ChChart
    {
        private readonly ChSeriesCollection series = new ChSeriesCollection();
        public ChartChartTypeEnum Type { get; set; }
        public bool HasLegend { get; set; }
        public ChSeriesCollection SeriesCollection { get { return series; } }
    }

    public class ChSeriesCollection
    {
        private readonly List<ChSeries> items = new List<ChSeries>();

        /// <summary>Index is 0-based.</summary>
        public ChSeries this[object Index] { get { return items[Convert.ToInt32(Index)]; } }

        public ChSeries Add(object Index = null)
        {
            var s = new ChSeries();
            items.Insert(Index == null ? items.Count : Convert.ToInt32(Index), s);
            return s;
        }
    }

    public class ChSeries
    {
        private readonly Dictionary<ChartDimensionsEnum, object> data = new Dictionary<ChartDimensionsEnum, object>();

        public string Caption { get; set; }

        /// <summary>DataSourceIndex -1 (chDataLiteral): Data holds the values themselves.</summary>
        public void SetData(ChartDimensionsEnum Dimension, int DataSourceIndex, object Data)
        {
            data[Dimension] = Data;
        }

        public object GetData(ChartDimensionsEnum Dimension)
        {
            object d;
            return data.TryGetValue(Dimension, out d) ? d : null;
        }
    }
}

namespace AxMicrosoft.Office.Interop.Owc11
{
    using Microsoft.Office.Interop.Owc11;

    public class AxChartSpace : Control, ISupportInitialize
    {
        private readonly ChCharts charts = new ChCharts();

        public AxHost.State OcxState { get; set; }
        public double PrintQuality3D { get; set; }
        public ChCharts Charts { get { return charts; } }

        public void Clear() { charts.Clear(); }

        /// <summary>A blank picture: FilterName is the format ("gif", "png", "jpg", "bmp").</summary>
        public byte[] GetPicture(string FilterName, int Width, int Height)
        {
            ImageFormat format;
            switch ((FilterName ?? "").ToLowerInvariant())
            {
                case "gif": format = ImageFormat.Gif; break;
                case "png": format = ImageFormat.Png; break;
                case "jpg": case "jpeg": format = ImageFormat.Jpeg; break;
                case "bmp": format = ImageFormat.Bmp; break;
                default: throw new ArgumentException("Unknown picture format: " + FilterName);
            }
            using (var picture = new Bitmap(Width, Height))
            using (var g = Graphics.FromImage(picture))
            using (var stream = new MemoryStream())
            {
                g.Clear(Color.White);
                picture.Save(stream, format);
                return stream.ToArray();
            }
        }

        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }
}
