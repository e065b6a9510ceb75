/*
 * Wraps three ActiveX controls, a curve editor, a knob and a level slider, as Windows Forms
 * controls built on AxHost. Each wrapper gets a typed COM interface in AttachInterfaces and keeps
 * it in its ocx field. Every property and method throws InvalidActiveXStateException while that
 * field is null, and otherwise forwards straight to the control. Events travel the other way:
 * CreateSink connects a multicaster object that implements the control's event interface. COM
 * calls the multicaster, which calls internal Raise methods on its parent, and those invoke the
 * delegates gathered by the public event accessors; DetachSink disconnects that link again.
 */
#pragma warning disable 1591

namespace AxAUDIOCONTROLS2Lib
{
    
    
    /// <summary>
    /// The designer uses DefaultEvent to choose the event it wires on double-click. The CLSID here
    /// is the same string passed to the base constructor below, and AxHost creates the COM object
    /// from it, so the two must stay equal.
    /// </summary>
    [global::System.ComponentModel.DefaultEvent("CurveChanged")]
    [global::System.ComponentModel.DesignTimeVisible(true)]
    [global::System.Windows.Forms.AxHost.ClsidAttribute("{6683a3cd-724f-402e-a2c3-dc410ad12d76}")]
    public class AxCurveEdit : System.Windows.Forms.AxHost
    {
        
        /// <summary>
        /// Typed interface to the live control. It is null until AttachInterfaces casts the GetOcx
        /// result successfully, and every forwarding member below tests it before use.
        /// </summary>
        private AUDIOCONTROLS2Lib._DCurveEdit ocx;
        /// <summary>
        /// Event sink built by CreateSink and kept for as long as the connection point cookie stays
        /// connected.
        /// </summary>
        private AxCurveEditEventMulticaster eventMulticaster;
        /// <summary>
        /// Connection to the control's event source, which DetachSink needs in order to disconnect.
        /// It stays null if CreateSink failed before assigning it.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
        /// <summary>
        /// Custom accessors over the private CurveChangedEvent field, so the multicaster can reach
        /// the delegate through RaiseOnCurveChanged. Synchronized locks on this instance, so
        /// concurrent add and remove calls cannot lose a handler. Combine with a null field simply
        /// yields the new handler, and Remove of a handler that is not present leaves the list
        /// unchanged.
        /// </summary>
        public event System.EventHandler CurveChanged
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.CurveChangedEvent = ((System.EventHandler)(System.Delegate.Combine(this.CurveChangedEvent, value)));
            }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.CurveChangedEvent = ((System.EventHandler)(System.Delegate.Remove(this.CurveChangedEvent, value)));
            }
        }
        /// <summary>
        /// Same pattern as CurveChanged, backed by CaptureReleasedEvent and raised from the
        /// multicaster's CaptureReleased method.
        /// </summary>
        public event System.EventHandler CaptureReleased
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.CaptureReleasedEvent = ((System.EventHandler)(System.Delegate.Combine(this.CaptureReleasedEvent, value)));
            }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.CaptureReleasedEvent = ((System.EventHandler)(System.Delegate.Remove(this.CaptureReleasedEvent, value)));
            }
        }
        
        /// <summary>
        /// Passes the control's CLSID to AxHost, which uses it to create the COM object. No call
        /// into the control happens here, so ocx is still null when construction ends.
        /// </summary>
        public AxCurveEdit() : 
                base("6683a3cd-724f-402e-a2c3-dc410ad12d76")
        {
        }
        
        /// <summary>
        /// Hidden keeps the designer from writing this property into generated code, where reading
        /// it would throw while no control is attached. DispId 1 matches the dispatch id of the
        /// same property on the control interface.
        /// </summary>
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1)]
        public virtual short HorizontalLines
        {
            // Example: reading HorizontalLines before the control exists throws
            // InvalidActiveXStateException tagged PropertyGet, not a NullReferenceException.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HorizontalLines", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.HorizontalLines;
            }
            // Writes go straight to the control with no range check here, so any limit on the
            // value is enforced by the control, if at all.
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HorizontalLines", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.HorizontalLines = value;
            }
        }
        
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(2)]
        public virtual short VerticalLines
        {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("VerticalLines", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.VerticalLines;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("VerticalLines", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.VerticalLines = value;
            }
        }
        
        /// <summary>
        /// Static is an int on the control interface and is passed through unchanged. Per-curve
        /// state is set separately through SetStaticState.
        /// </summary>
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(3)]
        public virtual int Static
        {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Static", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Static;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Static", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Static = value;
            }
        }
        
        /// <summary>
        /// nCurve selects the curve that receives the point. It is forwarded unchanged and is not
        /// checked against GetNumberOfCurves.
        /// </summary>
        public virtual void AddPoint(float x, float y, short nCurve)
        {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddPoint", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AddPoint(x, y, nCurve);
        }
        
        /// <summary>
        /// Returns whatever float the control computes for fX on curve nCurve; the wrapper adds no
        /// interpolation or clamping of its own.
        /// </summary>
        public virtual float EvaluateAt(float fX, short nCurve)
        {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EvaluateAt", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.EvaluateAt(fX, nCurve);
        }
        
        /// <summary>
        /// Forwards nCurve unchanged; what a reset clears is decided by the control.
        /// </summary>
        public virtual void Reset(short nCurve)
        {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Reset", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Reset(nCurve);
        }
        
        /// <summary>
        /// The coordinates come back through the fX and fY ref parameters, so callers pass
        /// variables in and read them after the call. Nothing here checks nIndex against
        /// GetNumberOfPoints(nCurve).
        /// </summary>
        public virtual void GetPoint(short nIndex, ref float fX, ref float fY, short nCurve)
        {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetPoint", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.GetPoint(nIndex, ref fX, ref fY, nCurve);
        }
        
        public virtual short GetNumberOfPoints(short nCurve)
        {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetNumberOfPoints", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetNumberOfPoints(nCurve);
        }
        
        /// <summary>
        /// Returns the control's short result unchanged, with no bookkeeping of curves on the
        /// managed side.
        /// </summary>
        public virtual short AddCurve()
        {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddCurve", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AddCurve();
        }
        
        /// <summary>
        /// The wrapper keeps no curve list, so indexes held by callers are not adjusted here after
        /// a delete.
        /// </summary>
        public virtual void DeleteCurve(short nCurve)
        {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DeleteCurve", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DeleteCurve(nCurve);
        }
        
        public virtual short GetNumberOfCurves()
        {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetNumberOfCurves", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetNumberOfCurves();
        }
        
        /// <summary>
        /// The uint colour reaches the control as a raw value with no conversion, unlike
        /// AxKnob.CtlBackColor, which converts through the OLE colour helpers.
        /// </summary>
        public virtual void SetCurveColor(uint colorCurve, short nCurve)
        {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetCurveColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetCurveColor(colorCurve, nCurve);
        }
        
        /// <summary>
        /// bStatic is an int passed straight through; the wrapper neither normalises it nor checks
        /// nCurve.
        /// </summary>
        public virtual void SetStaticState(int bStatic, short nCurve)
        {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetStaticState", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetStaticState(bStatic, nCurve);
        }
        
        /// <summary>
        /// Builds the sink and connects it to the _DCurveEditEvents source of ocx, so it depends on
        /// AttachInterfaces having set ocx first. Any failure is swallowed by the empty catch,
        /// which leaves cookie unset and the public events silent.
        /// </summary>
        protected override void CreateSink()
        {
            try {
                this.eventMulticaster = new AxCurveEditEventMulticaster(this);
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(AUDIOCONTROLS2Lib._DCurveEditEvents));
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// If CreateSink failed, cookie is null and this call throws; the empty catch absorbs that,
        /// as it does any error from Disconnect itself.
        /// </summary>
        protected override void DetachSink()
        {
            try {
                this.cookie.Disconnect();
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// GetOcx returns the underlying COM object, and the cast fails if that object lacks
        /// _DCurveEdit. The empty catch then leaves ocx null, so the failure surfaces later as
        /// InvalidActiveXStateException from the first property or method used.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try {
                this.ocx = ((AUDIOCONTROLS2Lib._DCurveEdit)(this.GetOcx()));
            }
            catch (System.Exception ) {
            }
        }

        /// <summary>
        /// Backing delegate for CurveChanged; null while nobody is subscribed.
        /// </summary>
        private System.EventHandler CurveChangedEvent;
        
        private System.EventHandler CaptureReleasedEvent;

        /// <summary>
        /// Called by AxCurveEditEventMulticaster. The null test skips the call when there are no
        /// subscribers. The multicaster passes the wrapper itself as sender, so handlers see the
        /// AxCurveEdit and not the COM object.
        /// </summary>
        internal void RaiseOnCurveChanged(object sender, System.EventArgs e)
        {
            if ((this.CurveChangedEvent != null)) {
                this.CurveChangedEvent(sender, e);
            }
        }
        
        internal void RaiseOnCaptureReleased(object sender, System.EventArgs e)
        {
            if ((this.CaptureReleasedEvent != null)) {
                this.CaptureReleasedEvent(sender, e);
            }
        }
    }
    
    /// <summary>
    /// Sink object handed to the control's connection point. ClassInterfaceType.None stops COM
    /// interop from generating a class interface, so the control sees only the _DCurveEditEvents
    /// methods implemented here.
    /// </summary>
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class AxCurveEditEventMulticaster : AUDIOCONTROLS2Lib._DCurveEditEvents
    {

        /// <summary>
        /// Wrapper to forward into, set once in the constructor.
        /// </summary>
        private AxCurveEdit parent;
        
        public AxCurveEditEventMulticaster(AxCurveEdit parent)
        {
            this.parent = parent;
        }
        
        /// <summary>
        /// COM invokes this when the control fires CurveChanged. A new empty EventArgs is created
        /// for each notification because the COM event carries no data.
        /// </summary>
        public virtual void CurveChanged()
        {
            parent.RaiseOnCurveChanged(parent, new System.EventArgs());
        }
        
        /// <summary>
        /// Forwards CaptureReleased the same way, again with no data from the control.
        /// </summary>
        public virtual void CaptureReleased()
        {
            parent.RaiseOnCaptureReleased(parent, new System.EventArgs());
        }
    }

    /// <summary>
    /// _DKnobEvents_KeyUpEvent
    /// </summary>
    public class _DKnobEvents_KeyUpEvent
    {
        
        /// <summary>
        /// Public mutable field: handlers may overwrite it, and AxKnobEventMulticaster.KeyUp copies
        /// the new value back to the control.
        /// </summary>
        public short keyCode;
        
        /// <summary>
        /// Shift state as passed by the control; changes a handler makes to it are not copied back.
        /// </summary>
        public short shift;
        
        public _DKnobEvents_KeyUpEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }
    
    /// <summary>
    /// _DKnobEvents_PositionChangedEvent
    /// </summary>
    public class _DKnobEvents_PositionChangedEvent
    {
        
        /// <summary>
        /// Position the control reported when it fired PositionChanged.
        /// </summary>
        public short nPosition;
        
        public _DKnobEvents_PositionChangedEvent(short nPosition)
        {
            this.nPosition = nPosition;
        }
    }
    
    /// <summary>
    /// Handler type for AxKnob.KeyUpEvent; the sender is the AxKnob wrapper.
    /// </summary>
    public delegate void _DKnobEvents_KeyUpEventHandler(object sender, _DKnobEvents_KeyUpEvent e);
    
    /// <summary>
    /// Handler type for AxKnob.PositionChanged, also sent with the wrapper as sender.
    /// </summary>
    public delegate void _DKnobEvents_PositionChangedEventHandler(object sender, _DKnobEvents_PositionChangedEvent e);
    
    /// <summary>
    /// Same wrapper pattern as AxCurveEdit, with its own CLSID and PositionChanged as its default
    /// event. Its key event is named KeyUpEvent, distinct from the KeyUp event that Control already
    /// has.
    /// </summary>
    [global::System.ComponentModel.DesignTimeVisible(true)]
    [global::System.Windows.Forms.AxHost.ClsidAttribute("{8352edfe-28c3-4012-90bc-43b0af7b7e57}")]
    [global::System.ComponentModel.DefaultEvent("PositionChanged")]
    public class AxKnob : System.Windows.Forms.AxHost
    {
        
        /// <summary>
        /// Typed knob interface, null until AttachInterfaces succeeds.
        /// </summary>
        private AUDIOCONTROLS2Lib._DKnob ocx;
        private AxKnobEventMulticaster eventMulticaster;
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
        /// <summary>
        /// Raised for key releases reported by the control, apart from the inherited Control.KeyUp.
        /// Handlers get an event object whose keyCode they may change.
        /// </summary>
        public event _DKnobEvents_KeyUpEventHandler KeyUpEvent
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.KeyUpEventHandler = ((_DKnobEvents_KeyUpEventHandler)(System.Delegate.Combine(this.KeyUpEventHandler, value)));
            }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.KeyUpEventHandler = ((_DKnobEvents_KeyUpEventHandler)(System.Delegate.Remove(this.KeyUpEventHandler, value)));
            }
        }
        /// <summary>
        /// Synchronized accessors over PositionChangedEventHandler, following the same Combine and
        /// Remove rules as the other events.
        /// </summary>
        public event _DKnobEvents_PositionChangedEventHandler PositionChanged
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.PositionChangedEventHandler = ((_DKnobEvents_PositionChangedEventHandler)(System.Delegate.Combine(this.PositionChangedEventHandler, value)));
            }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.PositionChangedEventHandler = ((_DKnobEvents_PositionChangedEventHandler)(System.Delegate.Remove(this.PositionChangedEventHandler, value)));
            }
        }
        
        /// <summary>
        /// CLSID string must match the ClsidAttribute on this class.
        /// </summary>
        public AxKnob() : 
                base("8352edfe-28c3-4012-90bc-43b0af7b7e57")
        {
        }
        
        /// <summary>
        /// Min, Max and Position are shorts forwarded one for one. Nothing here keeps Position
        /// between Min and Max, so any such rule is the control's.
        /// </summary>
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1)]
        public virtual short Min
        {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Min", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Min;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Min", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Min = value;
            }
        }
        
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(2)]
        public virtual short Max
        {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Max", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Max;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Max", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Max = value;
            }
        }
        
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(3)]
        public virtual short Position
        {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Position", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Position;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Position", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Position = value;
            }
        }
        
        /// <summary>
        /// String property forwarded without trimming or validation.
        /// </summary>
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(4)]
        public virtual string UnitName
        {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("UnitName", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.UnitName;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("UnitName", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.UnitName = value;
            }
        }
        
        /// <summary>
        /// Maps to the control's Scale member under the name CtlScale, which does not collide with
        /// the Scale methods that Control already defines.
        /// </summary>
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(5)]
        public virtual float CtlScale
        {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlScale", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Scale;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlScale", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Scale = value;
            }
        }
        
        /// <summary>
        /// ComAliasName records that the COM type is a 32-bit unsigned colour, while the wrapper
        /// presents it as System.Drawing.Color.
        /// </summary>
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(6)]
        [global::System.Runtime.InteropServices.ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color CtlBackColor
        {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // GetColorFromOleColor is AxHost's converter from an OLE colour value, so the
                // control's raw uint becomes a Color here.
                return GetColorFromOleColor(this.ocx.BackColor);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Converts back with GetOleColorFromColor before writing, the reverse of the
                // getter.
                this.ocx.BackColor = GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// Same sink setup as AxCurveEdit, connected to _DKnobEvents. A failure leaves cookie null
        /// and the knob's events never fire.
        /// </summary>
        protected override void CreateSink()
        {
            try {
                this.eventMulticaster = new AxKnobEventMulticaster(this);
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(AUDIOCONTROLS2Lib._DKnobEvents));
            }
            catch (System.Exception ) {
            }
        }
        
        protected override void DetachSink()
        {
            try {
                this.cookie.Disconnect();
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// Casts to _DKnob. On failure ocx stays null, and members throw
        /// InvalidActiveXStateException when used.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try {
                this.ocx = ((AUDIOCONTROLS2Lib._DKnob)(this.GetOcx()));
            }
            catch (System.Exception ) {
            }
        }
        
        private _DKnobEvents_KeyUpEventHandler KeyUpEventHandler;
        
        private _DKnobEvents_PositionChangedEventHandler PositionChangedEventHandler;

        /// <summary>
        /// Invoked by AxKnobEventMulticaster.KeyUp with one shared event object, so any change a
        /// handler makes to e.keyCode is visible to the multicaster afterwards.
        /// </summary>
        internal void RaiseOnKeyUpEvent(object sender, _DKnobEvents_KeyUpEvent e)
        {
            if ((this.KeyUpEventHandler != null)) {
                this.KeyUpEventHandler(sender, e);
            }
        }
        
        /// <summary>
        /// Passes the wrapper as sender along with the position event object.
        /// </summary>
        internal void RaiseOnPositionChanged(object sender, _DKnobEvents_PositionChangedEvent e)
        {
            if ((this.PositionChangedEventHandler != null)) {
                this.PositionChangedEventHandler(sender, e);
            }
        }
    }
    
    /// <summary>
    /// Implements _DKnobEvents so the knob can call back into managed code through the cookie made
    /// in AxKnob.CreateSink.
    /// </summary>
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class AxKnobEventMulticaster : AUDIOCONTROLS2Lib._DKnobEvents
    {

        private AxKnob parent;
        
        public AxKnobEventMulticaster(AxKnob parent)
        {
            this.parent = parent;
        }
        
        /// <summary>
        /// keyCode arrives by ref from the control. It is wrapped in an event object, all handlers
        /// run, and the possibly changed e.keyCode is written back, so the control sees the edit.
        /// Example: the control passes 13, a handler sets e.keyCode to 0, and the control receives
        /// 0 on return; with no handlers the original 13 goes back. shift is copied in but never
        /// back.
        /// </summary>
        public virtual void KeyUp(ref short keyCode, short shift)
        {
            _DKnobEvents_KeyUpEvent e = new _DKnobEvents_KeyUpEvent(keyCode, shift);
            parent.RaiseOnKeyUpEvent(parent, e);
            keyCode = e.keyCode;
        }
        
        /// <summary>
        /// Wraps the position in a new event object for each notification; nothing is written back
        /// to the control.
        /// </summary>
        public virtual void PositionChanged(short nPosition)
        {
            parent.RaiseOnPositionChanged(parent, new _DKnobEvents_PositionChangedEvent(nPosition));
        }
    }

    /// <summary>
    /// _DLevelSliderEvents_KeyUpEvent
    /// </summary>
    public class _DLevelSliderEvents_KeyUpEvent
    {
        
        /// <summary>
        /// Same contract as the knob's key event object: handlers may overwrite keyCode, and the
        /// slider multicaster returns it to the control.
        /// </summary>
        public short keyCode;
        
        public short shift;
        
        public _DLevelSliderEvents_KeyUpEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }
    
    /// <summary>
    /// _DLevelSliderEvents_PositionChangedEvent
    /// </summary>
    public class _DLevelSliderEvents_PositionChangedEvent
    {
        
        /// <summary>
        /// Position the slider reported when it fired PositionChanged.
        /// </summary>
        public short nPosition;
        
        public _DLevelSliderEvents_PositionChangedEvent(short nPosition)
        {
            this.nPosition = nPosition;
        }
    }
    
    public delegate void _DLevelSliderEvents_KeyUpEventHandler(object sender, _DLevelSliderEvents_KeyUpEvent e);
    
    public delegate void _DLevelSliderEvents_PositionChangedEventHandler(object sender, _DLevelSliderEvents_PositionChangedEvent e);
    
    /// <summary>
    /// Slider wrapper with the same structure as AxKnob. It adds RulerTicks and has no back colour
    /// property.
    /// </summary>
    [global::System.ComponentModel.DesignTimeVisible(true)]
    [global::System.ComponentModel.DefaultEvent("PositionChanged")]
    [global::System.Windows.Forms.AxHost.ClsidAttribute("{a8dc3a14-cbfc-4be8-995d-2fdb6c7aa9f2}")]
    public class AxLevelSlider : System.Windows.Forms.AxHost
    {
        
        /// <summary>
        /// Typed slider interface, null until AttachInterfaces succeeds.
        /// </summary>
        private AUDIOCONTROLS2Lib._DLevelSlider ocx;
        private AxLevelSliderEventMulticaster eventMulticaster;
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
        public event _DLevelSliderEvents_KeyUpEventHandler KeyUpEvent
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.KeyUpEventHandler = ((_DLevelSliderEvents_KeyUpEventHandler)(System.Delegate.Combine(this.KeyUpEventHandler, value)));
            }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.KeyUpEventHandler = ((_DLevelSliderEvents_KeyUpEventHandler)(System.Delegate.Remove(this.KeyUpEventHandler, value)));
            }
        }
        public event _DLevelSliderEvents_PositionChangedEventHandler PositionChanged
        {
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.PositionChangedEventHandler = ((_DLevelSliderEvents_PositionChangedEventHandler)(System.Delegate.Combine(this.PositionChangedEventHandler, value)));
            }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.PositionChangedEventHandler = ((_DLevelSliderEvents_PositionChangedEventHandler)(System.Delegate.Remove(this.PositionChangedEventHandler, value)));
            }
        }
        
        /// <summary>
        /// CLSID string must match the ClsidAttribute on this class.
        /// </summary>
        public AxLevelSlider() : 
                base("a8dc3a14-cbfc-4be8-995d-2fdb6c7aa9f2")
        {
        }
        
        /// <summary>
        /// DispIds here follow the slider's own interface. UnitName is 6 on the slider but 4 on the
        /// knob, so ids cannot be copied between the wrappers.
        /// </summary>
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1)]
        public virtual short Min
        {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Min", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Min;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Min", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Min = value;
            }
        }
        
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(2)]
        public virtual short Max
        {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Max", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Max;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Max", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Max = value;
            }
        }
        
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(3)]
        public virtual short Position
        {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Position", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Position;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Position", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Position = value;
            }
        }
        
        /// <summary>
        /// RulerTicks is a short forwarded one for one, with no check here for zero or negative
        /// counts.
        /// </summary>
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(4)]
        public virtual short RulerTicks
        {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RulerTicks", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.RulerTicks;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RulerTicks", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.RulerTicks = value;
            }
        }
        
        /// <summary>
        /// Exposed as CtlScale here, as on the knob, at DispId 5.
        /// </summary>
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(5)]
        public virtual float CtlScale
        {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlScale", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Scale;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlScale", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Scale = value;
            }
        }
        
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(6)]
        public virtual string UnitName
        {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("UnitName", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.UnitName;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("UnitName", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.UnitName = value;
            }
        }
        
        /// <summary>
        /// Connects _DLevelSliderEvents. On failure cookie stays null, the events never fire, and
        /// the later Disconnect call in DetachSink fails inside its catch.
        /// </summary>
        protected override void CreateSink()
        {
            try {
                this.eventMulticaster = new AxLevelSliderEventMulticaster(this);
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(AUDIOCONTROLS2Lib._DLevelSliderEvents));
            }
            catch (System.Exception ) {
            }
        }
        
        protected override void DetachSink()
        {
            try {
                this.cookie.Disconnect();
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// Casts to _DLevelSlider. On failure ocx stays null, and every member throws when used.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try {
                this.ocx = ((AUDIOCONTROLS2Lib._DLevelSlider)(this.GetOcx()));
            }
            catch (System.Exception ) {
            }
        }
        
        private _DLevelSliderEvents_KeyUpEventHandler KeyUpEventHandler;
        
        private _DLevelSliderEvents_PositionChangedEventHandler PositionChangedEventHandler;

        /// <summary>
        /// Handlers run in subscription order on the shared event object, so the last one to set
        /// keyCode decides what the multicaster returns.
        /// </summary>
        internal void RaiseOnKeyUpEvent(object sender, _DLevelSliderEvents_KeyUpEvent e)
        {
            if ((this.KeyUpEventHandler != null)) {
                this.KeyUpEventHandler(sender, e);
            }
        }
        
        internal void RaiseOnPositionChanged(object sender, _DLevelSliderEvents_PositionChangedEvent e)
        {
            if ((this.PositionChangedEventHandler != null)) {
                this.PositionChangedEventHandler(sender, e);
            }
        }
    }
    
    /// <summary>
    /// Implements _DLevelSliderEvents for the cookie made in AxLevelSlider.CreateSink.
    /// </summary>
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class AxLevelSliderEventMulticaster : AUDIOCONTROLS2Lib._DLevelSliderEvents
    {

        private AxLevelSlider parent;
        
        public AxLevelSliderEventMulticaster(AxLevelSlider parent)
        {
            this.parent = parent;
        }
        
        /// <summary>
        /// Example: the slider passes keyCode 37 and shift 1. If no handler changes e.keyCode, 37
        /// is written back unchanged, and any change to e.shift is discarded.
        /// </summary>
        public virtual void KeyUp(ref short keyCode, short shift)
        {
            _DLevelSliderEvents_KeyUpEvent e = new _DLevelSliderEvents_KeyUpEvent(keyCode, shift);
            parent.RaiseOnKeyUpEvent(parent, e);
            keyCode = e.keyCode;
        }
        
        /// <summary>
        /// Creates one event object per notification and passes the wrapper as sender.
        /// </summary>
        public virtual void PositionChanged(short nPosition)
        {
            parent.RaiseOnPositionChanged(parent, new _DLevelSliderEvents_PositionChangedEvent(nPosition));
        }
    }
}
#pragma warning restore 1591
