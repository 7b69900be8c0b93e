// Stand-in for the outside Nevron chart model (Nevron.Chart): a chart with its series, axes,
// projection and walls, and the grid surface series, keeping every value the form sets so it can
// be read back. Nothing here renders.
using System;
using System.Collections.Generic;
using System.Drawing;
using Nevron.GraphicsCore;

namespace Nevron.Chart
{
	public enum StandardAxis { PrimaryX, PrimaryY, Depth }
	public enum SurfaceFrameMode { None, Mesh }
	public enum VisibilityMode { Enable, Disable }
	public enum WallVisibilityMode { Enable, Disable }
	public enum ProjectionType { Perspective, Orthogonal }
	public enum ChartWallType { Left, Right, Front, Back, Floor }

	// A list with Add, Clear, Count and an Integer indexer (Item).
	public class NCollection<T>
	{
		readonly List<T> _items = new List<T>();

		public T this[int index] { get { return _items[index]; } }
		public int Count { get { return _items.Count; } }
		public void Add(T item) { _items.Add(item); }
		public void Clear() { _items.Clear(); }
	}

	public class NChart
	{
		readonly Dictionary<StandardAxis, NAxis> _axes = new Dictionary<StandardAxis, NAxis>();
		readonly Dictionary<ChartWallType, NChartWall> _walls = new Dictionary<ChartWallType, NChartWall>();

		// Axes as the form reads them: PrimaryX and Depth are ordinal (titled) scales, PrimaryY
		// (the value axis) is linear. Every wall starts enabled.
		public NChart()
		{
			_axes[StandardAxis.PrimaryX] = new NAxis(new NOrdinalScaleConfigurator());
			_axes[StandardAxis.PrimaryY] = new NAxis(new NLinearScaleConfigurator());
			_axes[StandardAxis.Depth] = new NAxis(new NOrdinalScaleConfigurator());
			foreach (ChartWallType wall in Enum.GetValues(typeof(ChartWallType)))
				_walls[wall] = new NChartWall();
		}

		public NCollection<NSeries> Series { get; } = new NCollection<NSeries>();
		public NProjection Projection { get; } = new NProjection();

		public NAxis Axis(StandardAxis axis) { return _axes[axis]; }
		public NChartWall Wall(ChartWallType wall) { return _walls[wall]; }
	}

	public class NProjection
	{
		public float Rotation { get; set; }
		public float Elevation { get; set; }
		public float ViewerRotation { get; set; }
		public float Zoom { get; set; } = 100;
		public ProjectionType Type { get; set; } = ProjectionType.Perspective;
	}

	public class NChartWall
	{
		public WallVisibilityMode VisibilityMode { get; set; } = WallVisibilityMode.Enable;
	}

	// A text shown with the chart: a title at the top, or a footer at the bottom.
	public class NLabel
	{
		public string Text { get; set; } = "";
		public bool Footer { get; set; }
	}

	public class NLegend
	{
		public VisibilityMode VisibilityMode { get; set; } = VisibilityMode.Enable;
	}

	public class NAxis
	{
		public NAxis(NScaleConfigurator scaleConfigurator)
		{
			ScaleConfigurator = scaleConfigurator;
		}

		public NScaleConfigurator ScaleConfigurator { get; set; }
		// Nothing until set: the axis then follows its data.
		public NAxisView View { get; set; }
		public bool Visible { get; set; } = true;
	}

	public abstract class NAxisView
	{
	}

	// An axis showing a fixed range.
	public class NRangeAxisView : NAxisView
	{
		public NRangeAxisView(NRange1DD range)
		{
			Range = range;
		}

		public NRange1DD Range { get; }
	}

	public abstract class NScaleConfigurator
	{
		public NScaleTitle Title { get; } = new NScaleTitle();
	}

	public class NOrdinalScaleConfigurator : NScaleConfigurator
	{
	}

	public class NLinearScaleConfigurator : NScaleConfigurator
	{
	}

	public class NScaleTitle
	{
		public string Text { get; set; } = "";
	}

	public abstract class NSeries
	{
	}

	public class NGridSurfaceSeries : NSeries
	{
		public bool SmoothPalette { get; set; }
		public bool AutomaticPalette { get; set; } = true;
		public bool SyncPaletteWithAxisScale { get; set; }
		public bool DrawFlat { get; set; }
		public int PaletteSteps { get; set; } = 10;
		public SurfaceFrameMode FrameMode { get; set; } = SurfaceFrameMode.Mesh;
		public NColorFillStyle FillStyle { get; set; } = new NColorFillStyle();
		public NSeriesLegend Legend { get; } = new NSeriesLegend();
		public NPalette Palette { get; } = new NPalette();
		public NGridSurfaceData Data { get; } = new NGridSurfaceData();
	}

	public class NSeriesLegend
	{
		public string Format { get; set; } = "";
	}

	// Colour stops: each value with its colour, in the order added.
	public class NPalette
	{
		readonly List<NPaletteEntry> _entries = new List<NPaletteEntry>();

		public NPaletteEntry this[int index] { get { return _entries[index]; } }
		public int Count { get { return _entries.Count; } }
		public void Add(double value, Color color) { _entries.Add(new NPaletteEntry(value, color)); }
		public void Clear() { _entries.Clear(); }
	}

	public class NPaletteEntry
	{
		public NPaletteEntry(double value, Color color)
		{
			Value = value;
			Color = color;
		}

		public double Value { get; }
		public Color Color { get; }
	}

	// Grid of cell values (a number, or DBNull for a gap). It grows to hold any cell set;
	// a cell never set reads as Nothing.
	public class NGridSurfaceData
	{
		object[,] _values = new object[0, 0];

		public int GridSizeX { get { return _values.GetLength(0); } }
		public int GridSizeZ { get { return _values.GetLength(1); } }

		// Resizes the grid, keeping the cells that still fit.
		public void SetGridSize(int sizeX, int sizeZ)
		{
			object[,] values = new object[sizeX, sizeZ];
			for (int x = 0; x < Math.Min(sizeX, GridSizeX); x++)
				for (int z = 0; z < Math.Min(sizeZ, GridSizeZ); z++)
					values[x, z] = _values[x, z];
			_values = values;
		}

		public void SetValue(int x, int z, object value)
		{
			if (x >= GridSizeX || z >= GridSizeZ)
				SetGridSize(Math.Max(x + 1, GridSizeX), Math.Max(z + 1, GridSizeZ));
			_values[x, z] = value;
		}

		public object GetValue(int x, int z)
		{
			return _values[x, z];
		}
	}
}
