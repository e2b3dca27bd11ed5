// Stand-in for the vendor control library (not its code): a shape on a site: what is set is kept and drawn by the PDF writer.
using System;
using System.Collections.Generic;
namespace Infragistics.Documents.Reports.Report.Shapes
{
	internal class Shape : IRectangle, IEllipse, IPie, IArc, ILine, ILabel, IPolyline, IPolygon, IPath
	{
		public Shape(ShapeKind kind)
		{
			this.Kind = kind;
		}

		public ShapeKind Kind { get; private set; }
		public Infragistics.Documents.Reports.Graphics.Pen Pen { get; set; }
		public Infragistics.Documents.Reports.Graphics.Brush Brush { get; set; }
		public Infragistics.Documents.Reports.Graphics.Font Font { get; set; }
		public float X { get; set; }
		public float Y { get; set; }
		public float Width { get; set; }
		public float Height { get; set; }
		public float Radius { get; set; }
		public float Angle { get; set; }
		public float StartAngle { get; set; }
		public float EndAngle { get; set; }
		public float X1 { get; set; }
		public float Y1 { get; set; }
		public float X2 { get; set; }
		public float Y2 { get; set; }
		public string Text { get; set; }
		public Infragistics.Documents.Reports.Graphics.Point[] Points { get; set; }

		/// <summary>The path's steps: 'M' move, 'L' line, 'C' curve (three points), 'Z' close.</summary>
		internal readonly List<KeyValuePair<char, float[]>> Steps = new List<KeyValuePair<char, float[]>>();

		public void MoveTo(float x, float y)
		{
			this.Steps.Add(new KeyValuePair<char, float[]>('M', new[] { x, y }));
		}

		public void LineTo(float x, float y)
		{
			this.Steps.Add(new KeyValuePair<char, float[]>('L', new[] { x, y }));
		}

		public void CurveTo(float x1, float y1, float x2, float y2, float x3, float y3)
		{
			this.Steps.Add(new KeyValuePair<char, float[]>('C', new[] { x1, y1, x2, y2, x3, y3 }));
		}

		public void ClosePath()
		{
			this.Steps.Add(new KeyValuePair<char, float[]>('Z', new float[0]));
		}

		/// <summary>How far down the site the shape reaches.</summary>
		internal float Bottom
		{
			get
			{
				float bottom = Math.Max(this.Y + this.Height, Math.Max(this.Y1, this.Y2));
				if (this.Kind == ShapeKind.Label)
					bottom = Math.Max(bottom, this.Y + 20);
				if (this.Points != null)
					foreach (Infragistics.Documents.Reports.Graphics.Point point in this.Points)
						bottom = Math.Max(bottom, point.Y);
				foreach (KeyValuePair<char, float[]> step in this.Steps)
					for (int i = 1; i < step.Value.Length; i += 2)
						bottom = Math.Max(bottom, step.Value[i]);
				return bottom;
			}
		}
	}
}
