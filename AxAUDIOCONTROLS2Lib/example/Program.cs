// A caller of the library: a form hosting the three controls, each event printed to the console.
using System;
using System.Drawing;
using System.Windows.Forms;
using AxAUDIOCONTROLS2Lib;

static class Program
{
    /// <summary>
    /// Windows Forms, and ActiveX hosting in particular, need the main thread in a single-threaded
    /// apartment.
    /// </summary>
    [STAThread]
    static void Main()
    {
        Form form = new Form { Text = "AxAUDIOCONTROLS2Lib", ClientSize = new Size(420, 330) };
        AxKnob knob = new AxKnob { Location = new Point(10, 10), Size = new Size(400, 45) };
        AxLevelSlider slider = new AxLevelSlider { Location = new Point(10, 65), Size = new Size(400, 45) };
        AxCurveEdit curves = new AxCurveEdit { Location = new Point(10, 120), Size = new Size(400, 200) };
        form.Controls.AddRange(new Control[] { knob, slider, curves });

        knob.Max = 100;
        knob.UnitName = "%";
        knob.CtlBackColor = Color.LightSteelBlue;
        knob.Position = 25;
        slider.Min = -60;
        slider.Max = 0;
        slider.RulerTicks = 10;
        slider.UnitName = "dB";
        curves.HorizontalLines = 3;
        curves.VerticalLines = 3;
        // These points go to curve 0. The loop below prints x = 0, 0.25, 0.5, 0.75 and 1, which
        // 0.25 steps reach exactly in float. With linear evaluation between points, as the tests
        // expect, 0.25 gives 0.4 and 0.75 gives 0.9.
        curves.AddPoint(0, 0, 0);
        curves.AddPoint(0.5f, 0.8f, 0);
        curves.AddPoint(1, 1, 0);
        for (float x = 0; x <= 1; x += 0.25f)
            Console.WriteLine("EvaluateAt({0}) = {1}", x, curves.EvaluateAt(x, 0));

        // Handlers are attached only after the starting values are set, so setting Position to 25
        // above prints nothing. Only changes made while the form runs are printed.
        knob.PositionChanged += (s, e) => Console.WriteLine("knob: {0} {1}", e.nPosition, knob.UnitName);
        knob.KeyUpEvent += (s, e) => Console.WriteLine("knob key up: {0}, shift {1}", e.keyCode, e.shift);
        slider.PositionChanged += (s, e) => Console.WriteLine("slider: {0} {1}", e.nPosition, slider.UnitName);
        slider.KeyUpEvent += (s, e) => Console.WriteLine("slider key up: {0}, shift {1}", e.keyCode, e.shift);
        curves.CurveChanged += (s, e) => Console.WriteLine("curve changed: {0} points, 0.5 -> {1}", curves.GetNumberOfPoints(0), curves.EvaluateAt(0.5f, 0));
        curves.CaptureReleased += (s, e) => Console.WriteLine("capture released");
        // Blocks until the form is closed.
        Application.Run(form);
    }
}
