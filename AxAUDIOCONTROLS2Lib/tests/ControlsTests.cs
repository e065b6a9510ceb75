/*
 * Checks that each wrapper passes its calls to the control it hosts, and that control's events
 * back to subscribers. Each test hosts a wrapper on a shown form and drives it by properties,
 * methods or input simulated through Raise. It then asserts what the handlers saw and the methods
 * returned, and disposes the form.
 */
using System;
using System.Reflection;
using System.Windows.Forms;
using AxAUDIOCONTROLS2Lib;
using Xunit;

public class ControlsTests
{
    // Shows the wrapper on a form of its own, as a caller hosts it.
    static T Host<T>(T control) where T : Control
    {
        Form form = new Form();
        form.Controls.Add(control);
        form.Show();
        return control;
    }

    // Plays the user on the ActiveX control inside the wrapper.
    static void Raise(Control host, string method, EventArgs e)
    {
        // Controls[0] is the hosted control. The method is looked up on Control, but invoking it
        // on that instance still runs its override.
        typeof(Control).GetMethod(method, BindingFlags.NonPublic | BindingFlags.Instance).Invoke(host.Controls[0], new object[] { e });
    }

    [Fact]
    public void KnobReportsPositionAndKeys()
    {
        AxKnob knob = Host(new AxKnob());
        short position = -1, key = 0, shift = 0;
        knob.PositionChanged += (s, e) => position = e.nPosition;
        knob.KeyUpEvent += (s, e) => { key = e.keyCode; shift = e.shift; e.keyCode = 0; };

        knob.Position = 1000;
        // KeyValue here is the code of Up. Control in Modifiers, 0x20000, shifted right by 16
        // gives the shift value 2 checked below.
        Raise(knob, "OnKeyUp", new KeyEventArgs(Keys.Up | Keys.Control));

        Assert.Equal(1000, position);
        Assert.Equal((short)Keys.Up, key);
        Assert.Equal(2, shift);
        short code = (short)Keys.Down;
        // The handler above zeroes keyCode, so the Down code passed by ref must come back as 0.
        new AxKnobEventMulticaster(knob).KeyUp(ref code, 0);
        Assert.Equal(0, code);
        knob.FindForm().Dispose();
    }

    [Fact]
    public void LevelSliderReportsPositionInItsRange()
    {
        AxLevelSlider slider = Host(new AxLevelSlider());
        short position = 0, key = 0;
        slider.PositionChanged += (s, e) => position = e.nPosition;
        slider.KeyUpEvent += (s, e) => key = e.keyCode;

        slider.Min = -60;
        slider.Max = -10;
        slider.Position = -20;
        Raise(slider, "OnKeyUp", new KeyEventArgs(Keys.Left));

        Assert.Equal(-20, position);
        Assert.Equal(-10, slider.Max);
        Assert.Equal((short)Keys.Left, key);
        slider.FindForm().Dispose();
    }

    [Fact]
    public void CurveEditKeepsCurvesAndEvaluates()
    {
        AxCurveEdit edit = Host(new AxCurveEdit());
        edit.AddPoint(0.5f, 1, 0);
        // Added out of order, but points are kept sorted by x. So index 1 is (0.5, 1), and 0.125
        // interpolates to 0 + 1 * 0.125 / 0.5 = 0.25.
        edit.AddPoint(0, 0, 0);
        float x = 0, y = 0;
        edit.GetPoint(1, ref x, ref y, 0);

        Assert.Equal(2, edit.GetNumberOfPoints(0));
        Assert.Equal(0.5f, x);
        Assert.Equal(0.25f, edit.EvaluateAt(0.125f, 0));
        Assert.Equal(0, edit.EvaluateAt(-1, 0));
        Assert.Equal(1, edit.EvaluateAt(2, 0));
        Assert.Equal(1, edit.AddCurve());
        Assert.Equal(0, edit.EvaluateAt(0.5f, 1));
        edit.DeleteCurve(1);
        Assert.Equal(1, edit.GetNumberOfCurves());
        edit.Reset(0);
        Assert.Equal(0, edit.GetNumberOfPoints(0));
        edit.FindForm().Dispose();
    }

    [Fact]
    public void CurveEditClickAddsPointUnlessStatic()
    {
        // A 101 by 51 client gives divisors of 100 and 50, so the click at (50, 0) becomes the
        // point (0.5, 1). With that single point, any x evaluates to 1.
        AxCurveEdit edit = Host(new AxCurveEdit { Size = new System.Drawing.Size(101, 51) });
        int changed = 0, released = 0;
        edit.CurveChanged += (s, e) => changed++;
        edit.CaptureReleased += (s, e) => released++;
        MouseEventArgs click = new MouseEventArgs(MouseButtons.Left, 1, 50, 0, 0);

        Raise(edit, "OnMouseDown", click);
        Raise(edit, "OnMouseUp", click);
        // Makes curve 0 static, so the second click adds no point and raises no CurveChanged.
        edit.SetStaticState(1, 0);
        Raise(edit, "OnMouseDown", click);

        Assert.Equal(1, changed);
        Assert.Equal(1, released);
        Assert.Equal(1, edit.GetNumberOfPoints(0));
        Assert.Equal(1, edit.EvaluateAt(0.5f, 0));
        edit.FindForm().Dispose();
    }
}
