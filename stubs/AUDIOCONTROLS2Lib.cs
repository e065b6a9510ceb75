// Stand-in for the audio-controls ActiveX, a Windows binary that can't be had here: its control
// and event interfaces, with the members that the wrappers call, and one small managed control for
// each CLSID that the wrappers name. stubs/AxHost.cs hosts them.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace AUDIOCONTROLS2Lib
{
    /// <summary>
    /// Managed controls that stand in for the knob, the level slider and the curve editor behind
    /// these interfaces. Knob and LevelSlider are TrackBars that share the Slider base, and
    /// CurveEdit draws its curves over a grid. Each control keeps the event sink that is put into
    /// its Sink property. It calls that sink through the matching events interface on a position
    /// change, a key release, a click or a mouse release. If there is no sink, or the sink is of
    /// another type, the `as` cast gives null and the event is dropped. A click adds a point to
    /// curve 0 only while neither the control nor that curve is static. AddPoint inserts each point
    /// before the first one with a larger x, which keeps each curve sorted by x, and EvaluateAt
    /// relies on that order to interpolate between neighbours.
    /// </summary>
    public interface _DKnob
    {
        short Min { get; set; }
        short Max { get; set; }
        short Position { get; set; }
        string UnitName { get; set; }
        float Scale { get; set; }
        uint BackColor { get; set; }
    }

    public interface _DKnobEvents
    {
        void KeyUp(ref short keyCode, short shift);
        void PositionChanged(short nPosition);
    }

    public interface _DLevelSlider
    {
        short Min { get; set; }
        short Max { get; set; }
        short Position { get; set; }
        short RulerTicks { get; set; }
        float Scale { get; set; }
        string UnitName { get; set; }
    }

    public interface _DLevelSliderEvents
    {
        void KeyUp(ref short keyCode, short shift);
        void PositionChanged(short nPosition);
    }

    public interface _DCurveEdit
    {
        short HorizontalLines { get; set; }
        short VerticalLines { get; set; }
        int Static { get; set; }
        void AddPoint(float x, float y, short nCurve);
        float EvaluateAt(float fX, short nCurve);
        void Reset(short nCurve);
        void GetPoint(short nIndex, ref float fX, ref float fY, short nCurve);
        short GetNumberOfPoints(short nCurve);
        short AddCurve();
        void DeleteCurve(short nCurve);
        short GetNumberOfCurves();
        void SetCurveColor(uint colorCurve, short nCurve);
        void SetStaticState(int bStatic, short nCurve);
    }

    public interface _DCurveEditEvents
    {
        void CurveChanged();
        void CaptureReleased();
    }

    /// <summary>
    /// A control's connection point: AxHost.ConnectionPointCookie puts the event sink here.
    /// </summary>
    public interface IEventSource
    {
        object Sink { get; set; }
    }

    /// <summary>
    /// The knob and the level slider: a TrackBar, 0 to 1023 until Min and Max are set.
    /// </summary>
    public abstract class Slider : TrackBar, IEventSource
    {
        protected Slider()
        {
            Maximum = 1023;
            UnitName = "";
            Scale = 1;
            // Mono raises ValueChanged without calling OnValueChanged.
            ValueChanged += delegate { RaisePositionChanged((short)Value); };
        }

        public object Sink { get; set; }

        public short Min
        {
            get { return (short)Minimum; }
            set { Minimum = value; }
        }

        public short Max
        {
            get { return (short)Maximum; }
            set { Maximum = value; }
        }

        public short Position
        {
            get { return (short)Value; }
            set { Value = value; }
        }

        public new float Scale { get; set; }

        public string UnitName { get; set; }

        /// <summary>
        /// Hands the key code and the shift state (1 Shift, 2 Ctrl, 4 Alt) to the sink.
        /// </summary>
        protected override void OnKeyUp(KeyEventArgs e)
        {
            short keyCode = (short)e.KeyValue;
            RaiseKeyUp(ref keyCode, (short)((int)e.Modifiers >> 16));
            base.OnKeyUp(e);
        }

        protected abstract void RaisePositionChanged(short position);

        protected abstract void RaiseKeyUp(ref short keyCode, short shift);
    }

    [Guid("8352edfe-28c3-4012-90bc-43b0af7b7e57")]
    public class Knob : Slider, _DKnob
    {
        uint _DKnob.BackColor
        {
            get { return (uint)ColorTranslator.ToOle(BackColor); }
            set { BackColor = ColorTranslator.FromOle((int)value); }
        }

        protected override void RaisePositionChanged(short position)
        {
            _DKnobEvents sink = Sink as _DKnobEvents;
            if (sink != null) sink.PositionChanged(position);
        }

        protected override void RaiseKeyUp(ref short keyCode, short shift)
        {
            _DKnobEvents sink = Sink as _DKnobEvents;
            if (sink != null) sink.KeyUp(ref keyCode, shift);
        }
    }

    [Guid("a8dc3a14-cbfc-4be8-995d-2fdb6c7aa9f2")]
    public class LevelSlider : Slider, _DLevelSlider
    {
        public short RulerTicks
        {
            get { return (short)TickFrequency; }
            set { TickFrequency = value; }
        }

        protected override void RaisePositionChanged(short position)
        {
            _DLevelSliderEvents sink = Sink as _DLevelSliderEvents;
            if (sink != null) sink.PositionChanged(position);
        }

        protected override void RaiseKeyUp(ref short keyCode, short shift)
        {
            _DLevelSliderEvents sink = Sink as _DLevelSliderEvents;
            if (sink != null) sink.KeyUp(ref keyCode, shift);
        }
    }

    /// <summary>
    /// Curves of points in the unit square, each kept in order of x, over a grid. Curve 0 is there
    /// from the start and takes the points that a click adds.
    /// </summary>
    [Guid("6683a3cd-724f-402e-a2c3-dc410ad12d76")]
    public class CurveEdit : Control, _DCurveEdit, IEventSource
    {
        private class Curve
        {
            public readonly List<PointF> Points = new List<PointF>();
            public uint Color = 0x00FF00;
            public int Static;
        }

        private readonly List<Curve> curves = new List<Curve> { new Curve() };

        public CurveEdit()
        {
            BackColor = Color.Black;
            HorizontalLines = 4;
            VerticalLines = 4;
            DoubleBuffered = true;
        }

        public object Sink { get; set; }

        public short HorizontalLines { get; set; }

        public short VerticalLines { get; set; }

        public int Static { get; set; }

        public void AddPoint(float x, float y, short nCurve)
        {
            List<PointF> points = curves[nCurve].Points;
            int i = points.FindIndex(p => p.X > x);
            points.Insert(i < 0 ? points.Count : i, new PointF(x, y));
            Invalidate();
        }

        /// <summary>
        /// Linear between the two points around fX; the first or last point's y outside them, 0
        /// for a curve with no points.
        /// </summary>
        public float EvaluateAt(float fX, short nCurve)
        {
            List<PointF> points = curves[nCurve].Points;
            if (points.Count == 0) return 0;
            int i = points.FindIndex(p => p.X > fX);
            if (i == 0) return points[0].Y;
            if (i < 0) return points[points.Count - 1].Y;
            PointF a = points[i - 1], b = points[i];
            return a.Y + (b.Y - a.Y) * (fX - a.X) / (b.X - a.X);
        }

        public void Reset(short nCurve)
        {
            curves[nCurve].Points.Clear();
            Invalidate();
        }

        public void GetPoint(short nIndex, ref float fX, ref float fY, short nCurve)
        {
            PointF p = curves[nCurve].Points[nIndex];
            fX = p.X;
            fY = p.Y;
        }

        public short GetNumberOfPoints(short nCurve)
        {
            return (short)curves[nCurve].Points.Count;
        }

        public short AddCurve()
        {
            curves.Add(new Curve());
            return (short)(curves.Count - 1);
        }

        public void DeleteCurve(short nCurve)
        {
            curves.RemoveAt(nCurve);
            Invalidate();
        }

        public short GetNumberOfCurves()
        {
            return (short)curves.Count;
        }

        public void SetCurveColor(uint colorCurve, short nCurve)
        {
            curves[nCurve].Color = colorCurve;
            Invalidate();
        }

        public void SetStaticState(int bStatic, short nCurve)
        {
            curves[nCurve].Static = bStatic;
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            int w = ClientSize.Width - 1, h = ClientSize.Height - 1;
            for (int i = 1; i <= HorizontalLines; i++)
                e.Graphics.DrawLine(Pens.DimGray, 0, i * h / (HorizontalLines + 1), w, i * h / (HorizontalLines + 1));
            for (int i = 1; i <= VerticalLines; i++)
                e.Graphics.DrawLine(Pens.DimGray, i * w / (VerticalLines + 1), 0, i * w / (VerticalLines + 1), h);
            foreach (Curve curve in curves)
            {
                if (curve.Points.Count < 2) continue;
                using (Pen pen = new Pen(ColorTranslator.FromOle((int)curve.Color)))
                    e.Graphics.DrawLines(pen, curve.Points.ConvertAll(p => new PointF(p.X * w, (1 - p.Y) * h)).ToArray());
            }
        }

        /// <summary>
        /// A click adds its point to curve 0, unless the control or that curve is static.
        /// </summary>
        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            if (Static != 0 || curves.Count == 0 || curves[0].Static != 0) return;
            AddPoint((float)e.X / (ClientSize.Width - 1), 1 - (float)e.Y / (ClientSize.Height - 1), 0);
            _DCurveEditEvents sink = Sink as _DCurveEditEvents;
            if (sink != null) sink.CurveChanged();
        }

        protected override void OnMouseUp(MouseEventArgs e)
        {
            base.OnMouseUp(e);
            _DCurveEditEvents sink = Sink as _DCurveEditEvents;
            if (sink != null) sink.CaptureReleased();
        }
    }
}
