/*
 * Hosts a COM date/time edit control inside Windows Forms by deriving from AxHost, which creates
 * the control later from the class ID passed to the constructor. Once the control exists, AxHost
 * calls AttachInterfaces, which stores the control's IfpDateTime interface in the ocx field. The
 * properties and methods then forward through that field, converting colors, fonts and pictures
 * between OLE and System.Drawing types where the two sides differ. Text, Enabled and Font also
 * keep a value on the base control, so they work before attachment; every other member throws
 * InvalidActiveXStateException until ocx is set. CreateSink and DetachSink open and close the
 * event connection to the control's _DfpDateTime interface, and the internal RaiseOn methods fire
 * the matching public events.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using System.Drawing.Design;
using stdole;
using EditLib;
namespace AxEditLib
{
    /// <summary>
    /// DefaultEvent makes Advance the event the Windows Forms designer wires when the control is
    /// double-clicked, and DefaultProperty preselects Text in the property grid. ClsidAttribute
    /// carries the same class ID string that the constructor passes to AxHost. State lives in three
    /// fields that AxHost's overridable lifecycle methods fill in after construction, so a freshly
    /// constructed instance cannot yet reach the COM control.
    /// </summary>
    [DefaultEvent("Advance")]
    [AxHost.ClsidAttribute("{dd55d13a-ebf7-11d0-8810-0000c0e5948c}")]
    [DesignTimeVisible(true)]
    [DefaultProperty("Text")]
    public class AxfpDateTime : AxHost
    {

        /// <summary>
        /// Typed view of the hosted COM control, assigned only in AttachInterfaces. It stays null
        /// before that call, and it also stays null after it if the cast there fails, because that
        /// exception is swallowed. Every property and method that reads this field tests it first;
        /// CreateSink is the exception and hands it straight to ConnectionPointCookie.
        /// </summary>
        private IfpDateTime ocx = null;
        /// <summary>
        /// Receives the control's events; it is built in CreateSink with a reference to this
        /// instance. Holding it in a field keeps it reachable for as long as the connection made
        /// with it may deliver calls.
        /// </summary>
        private AxfpDateTimeEventMulticaster eventMulticaster;
        /// <summary>
        /// Connection handle created when CreateSink advises the sink; DetachSink calls Disconnect
        /// on it. It stays null if CreateSink never ran, or if it threw before this assignment.
        /// </summary>
        private ConnectionPointCookie cookie;

        /// <summary>
        /// AxHost receives the class ID as a string and uses it when it later creates the COM
        /// control. Nothing is created here, so ocx is still null when the constructor returns.
        /// </summary>
        public AxfpDateTime()
            : base("dd55d13a-ebf7-11d0-8810-0000c0e5948c")
        {
            // Gives AxHost the AboutBox method as its about-box callback. AboutBox throws
            // InvalidActiveXStateException while ocx is null, so the callback only succeeds after
            // the control has been attached.
            SetAboutBoxDelegate(new AboutBoxDelegate(AboutBox));
        }
        /// <summary>
        /// Replaces Control.Text with a version that works on both sides of attachment. Reads come
        /// from the COM control when it is available and fall back to the base value otherwise.
        /// Writes land on the base first and are then copied to the control when it exists.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [Browsable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(0)]
        public override string Text
        {
            get
            {
                // Both tests are needed. ocx is null until AttachInterfaces runs, and PropsValid
                // is AxHost's own check that the control's properties may be accessed at this
                // moment. The control is asked for its text only when both hold.
                if ((this.ocx != null) && this.PropsValid())
                {
                    return this.ocx.Text;
                }
                // Fallback path. For example, Text = "x" assigned before the control is created is
                // stored only on the base, and this line returns "x" until the control takes over
                // answering reads.
                return base.Text;
            }
            set
            {
                // Written to base even when the control is attached. A later read that falls back
                // to base, for instance while PropsValid is false, then still sees the most recent
                // value assigned through this setter.
                base.Text = value;
                // A missing control is not an error here, unlike the strict properties further
                // down; the assignment just stops after updating base.
                if (!(this.ocx == null))
                {
                    this.ocx.Text = value;
                }
            }
        }
        /// <summary>
        /// Same dual-storage pattern as Text, applied to Control.Enabled. The control's own flag
        /// wins when the control is attached and readable, and the base flag answers otherwise.
        /// </summary>
        [DispIdAttribute(-514)]
        [BindableAttribute(true)]
        [Browsable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override bool Enabled
        {
            get
            {
                if ((this.ocx != null) && this.PropsValid())
                {
                    return this.ocx.Enabled;
                }
                // Reached before attachment, or whenever PropsValid is false. For example, Enabled
                // = false set while the form is still being built reads back as false from this
                // line.
                return base.Enabled;
            }
            set
            {
                // Base is updated first on every write. The managed side therefore reflects the
                // value even when no control exists yet, and the two copies agree after any write
                // made through this property.
                base.Enabled = value;
                if (!(this.ocx == null))
                {
                    this.ocx.Enabled = value;
                }
            }
        }
        /// <summary>
        /// Strict property with no base fallback, so both accessors throw while ocx is null. The
        /// control stores its icon as an IPictureDisp, and every access converts between that COM
        /// picture and System.Drawing.Image through AxHost's static helpers.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(-522)]
        [ComAliasName("stdole.IPictureDisp")]
        public virtual System.Drawing.Image MouseIcon
        {
            get
            {
                if ((this.ocx == null))
                {
                    // The exception records the property name and that a get was attempted. A
                    // caller can therefore tell a read made too early from a write made too early.
                    throw new AxHost.InvalidActiveXStateException("MouseIcon", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // GetPictureFromIPicture builds the managed Image from the picture object the
                // control returns.
                return AxHost.GetPictureFromIPicture(this.ocx.MouseIcon);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MouseIcon", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // GetIPictureFromPicture returns object, so the result is cast to
                // stdole.IPictureDisp, the type of the control's property. A result that does not
                // implement that interface makes the cast throw InvalidCastException.
                this.ocx.MouseIcon = ((stdole.IPictureDisp)(AxHost.GetIPictureFromPicture(value)));
            }
        }
        /// <summary>
        /// Pointer style from the EditLib enumeration, passed through with no conversion and no
        /// range check. Whatever value the enum variable holds reaches the control, including a
        /// value outside its named members.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(-521)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual EditLib.MousePointerConstants MousePointer
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MousePointer", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Read straight from the control on every call; the wrapper keeps no copy to
                // compare against.
                return this.ocx.MousePointer;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MousePointer", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MousePointer = value;
            }
        }
        /// <summary>
        /// Third property with a base fallback, overriding Control.Font. The control holds its font
        /// as IFontDisp, so reads and writes convert through AxHost's font helpers.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(-512)]
        [ComAliasName("stdole.IFontDisp")]
        [BindableAttribute(BindableSupport.Yes)]
        [Browsable(true)]
        public override System.Drawing.Font Font
        {
            get
            {
                if ((this.ocx != null) && this.PropsValid())
                {
                    // On this path a managed Font is produced from the control's IFontDisp each
                    // time the getter runs while the control is attached and readable.
                    return AxHost.GetFontFromIFont(this.ocx.Font);
                }
                // Used before attachment or while PropsValid is false. A Font assigned in that
                // window is returned from here unchanged.
                return base.Font;
            }
            set
            {
                // Stored on base first, so the value survives when the control is absent.
                // FontName, FontBold, FontSize and the related properties further down write to
                // the control only and leave this base copy untouched.
                base.Font = value;
                if (!(this.ocx == null))
                {
                    // GetIFontFromFont returns object. The cast to IFontDisp matches the type of
                    // the control's Font property and throws InvalidCastException if the object
                    // does not implement it.
                    this.ocx.Font = ((stdole.IFontDisp)(AxHost.GetIFontFromFont(value)));
                }
            }
        }
        /// <summary>
        /// Declared virtual rather than override, so it hides Control.TabStop instead of replacing
        /// it. Code that reaches this control through a Control reference reads and writes the
        /// inherited property, not the COM one forwarded here.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [Browsable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(-516)]
        public virtual bool TabStop
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TabStop", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Unlike Control.TabStop, this getter has no managed fallback and throws if called
                // before the control is attached.
                return this.ocx.TabStop;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TabStop", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TabStop = value;
            }
        }
        /// <summary>
        /// Read-only, and hidden from the property grid by Browsable(false). The value comes from
        /// the control itself, typed as a 32-bit int per its ComAliasName. It is separate from the
        /// Handle property inherited from Control.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(-515)]
        [ComAliasName("System.Int32")]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual int hWnd
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("hWnd", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // There is no setter, so assigning hWnd fails at compile time rather than at run
                // time.
                return this.ocx.hWnd;
            }
        }
        /// <summary>
        /// Exposes the control's BackColor under a separate name, leaving Control.BackColor
        /// untouched. The COM side holds an unsigned 32-bit OLE color, as the ComAliasName marks,
        /// and each access converts it.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.UInt32")]
        [DispIdAttribute(7)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual System.Drawing.Color CtlBackColor
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlBackColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // GetColorFromOleColor turns the control's uint into a Color. For example,
                // 0x000000FF becomes red, because an OLE color keeps red in its low byte, green in
                // the next byte and blue in the third.
                return AxHost.GetColorFromOleColor(this.ocx.BackColor);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlBackColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // GetOleColorFromColor packs the Color into that layout before the control
                // receives it. For example, Color.FromArgb(0, 0, 255) becomes 0x00FF0000. The
                // alpha channel has no place in the OLE value and is dropped.
                this.ocx.BackColor = AxHost.GetOleColorFromColor(value);
            }
        }
        /// <summary>
        /// ForeColor counterpart of CtlBackColor. It is likewise kept apart from Control.ForeColor
        /// and converted as an OLE color in both directions.
        /// </summary>
        [ComAliasName("System.UInt32")]
        [DispIdAttribute(8)]
        [BindableAttribute(BindableSupport.Yes)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Color CtlForeColor
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlForeColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Example: the OLE value 0x0000FF00 has green in its middle byte and reads back as
                // a Color with R = 0, G = 255, B = 0.
                return AxHost.GetColorFromOleColor(this.ocx.ForeColor);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlForeColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ForeColor = AxHost.GetOleColorFromColor(value);
            }
        }
        /// <summary>
        /// Enum value for ThreeDInsideStyle, forwarded unchanged. It heads a group of ThreeDInside
        /// properties (highlight color, shadow color, width), each of which is strict and needs the
        /// control attached.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(9)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual EditLib.ThreeDStylesConstants ThreeDInsideStyle
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDInsideStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ThreeDInsideStyle;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDInsideStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ThreeDInsideStyle = value;
            }
        }
        /// <summary>
        /// OLE-color member of the ThreeDInside group. The ComAliasName marks the COM type as uint,
        /// and the conversions match those of CtlBackColor.
        /// </summary>
        [ComAliasName("System.UInt32")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(10)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual System.Drawing.Color ThreeDInsideHighlightColor
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDInsideHighlightColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(this.ocx.ThreeDInsideHighlightColor);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDInsideHighlightColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ThreeDInsideHighlightColor = AxHost.GetOleColorFromColor(value);
            }
        }
        /// <summary>
        /// Shadow color in the same group. It is converted between Color and OLE color on every get
        /// and set, and nothing is cached on the managed side.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.UInt32")]
        [DispIdAttribute(11)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual System.Drawing.Color ThreeDInsideShadowColor
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDInsideShadowColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(this.ocx.ThreeDInsideShadowColor);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDInsideShadowColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ThreeDInsideShadowColor = AxHost.GetOleColorFromColor(value);
            }
        }
        /// <summary>
        /// A 16-bit value. C# will not assign an int to it without a cast, and an unchecked cast of
        /// 40000 yields -25536, which is then what the control receives.
        /// </summary>
        [DispIdAttribute(12)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual short ThreeDInsideWidth
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDInsideWidth", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ThreeDInsideWidth;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDInsideWidth", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Forwarded as is. The wrapper applies no minimum, so zero or negative widths go
                // straight to the control.
                this.ocx.ThreeDInsideWidth = value;
            }
        }
        /// <summary>
        /// Outside counterpart of ThreeDInsideStyle, sharing the ThreeDStylesConstants enum type
        /// with it.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(13)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual EditLib.ThreeDStylesConstants ThreeDOutsideStyle
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDOutsideStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ThreeDOutsideStyle;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDOutsideStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ThreeDOutsideStyle = value;
            }
        }
        /// <summary>
        /// OLE-color member of the ThreeDOutside group, handled exactly like its inside
        /// counterpart.
        /// </summary>
        [ComAliasName("System.UInt32")]
        [DispIdAttribute(14)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual System.Drawing.Color ThreeDOutsideHighlightColor
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDOutsideHighlightColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(this.ocx.ThreeDOutsideHighlightColor);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDOutsideHighlightColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ThreeDOutsideHighlightColor = AxHost.GetOleColorFromColor(value);
            }
        }
        /// <summary>
        /// Shadow color of the ThreeDOutside group. A get after a set returns whatever the control
        /// reports, which has lost any alpha after the round trip through OLE form.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.UInt32")]
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(15)]
        public virtual System.Drawing.Color ThreeDOutsideShadowColor
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDOutsideShadowColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(this.ocx.ThreeDOutsideShadowColor);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDOutsideShadowColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ThreeDOutsideShadowColor = AxHost.GetOleColorFromColor(value);
            }
        }
        /// <summary>
        /// Short width for the ThreeDOutside group, forwarded without validation.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(16)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short ThreeDOutsideWidth
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDOutsideWidth", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ThreeDOutsideWidth;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDOutsideWidth", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ThreeDOutsideWidth = value;
            }
        }
        /// <summary>
        /// Frame width as a short. ThreeDFrameColor, which goes with the same frame name, appears
        /// much later in the file under dispatch ID 110.
        /// </summary>
        [DispIdAttribute(17)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual short ThreeDFrameWidth
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDFrameWidth", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ThreeDFrameWidth;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDFrameWidth", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ThreeDFrameWidth = value;
            }
        }
        /// <summary>
        /// Typed with EditLib's own BorderStyleConstants. The System.Windows.Forms.BorderStyle enum
        /// is a different type, so its values cannot be assigned here without a cast.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(18)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual EditLib.BorderStyleConstants BorderStyle
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BorderStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.BorderStyle;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BorderStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.BorderStyle = value;
            }
        }
        /// <summary>
        /// Border color, converted through the OLE helpers. The wrapper holds no copy, so the
        /// control's value is the only one.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(19)]
        [ComAliasName("System.UInt32")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Color BorderColor
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BorderColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(this.ocx.BorderColor);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BorderColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.BorderColor = AxHost.GetOleColorFromColor(value);
            }
        }
        /// <summary>
        /// Border width as a short, forwarded unchanged in both directions.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(20)]
        public virtual short BorderWidth
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BorderWidth", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.BorderWidth;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BorderWidth", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.BorderWidth = value;
            }
        }
        /// <summary>
        /// ButtonDisable is one of several plain bool switches for the control's button
        /// (ButtonHide, ButtonWrap and ButtonDefaultAction are others). None of them keeps managed
        /// state.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(21)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool ButtonDisable
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonDisable", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ButtonDisable;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonDisable", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ButtonDisable = value;
            }
        }
        /// <summary>
        /// Forwarded unchanged. Like every strict property, it throws InvalidActiveXStateException
        /// for both get and set while ocx is null.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(22)]
        public virtual bool ButtonHide
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonHide", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ButtonHide;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonHide", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ButtonHide = value;
            }
        }
        /// <summary>
        /// ButtonIncrement, ButtonIndex, ButtonMin and ButtonMax are all shorts forwarded
        /// independently. Any rule linking them is left to the control.
        /// </summary>
        [DispIdAttribute(23)]
        [BindableAttribute(BindableSupport.Yes)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short ButtonIncrement
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonIncrement", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ButtonIncrement;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonIncrement", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ButtonIncrement = value;
            }
        }
        /// <summary>
        /// Index passed through as given. The wrapper does not compare it with ButtonMin or
        /// ButtonMax.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(24)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short ButtonIndex
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonIndex", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ButtonIndex;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonIndex", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ButtonIndex = value;
            }
        }
        /// <summary>
        /// Set independently of ButtonMax. Assigning a minimum of 10 while the maximum is 5 passes
        /// through this wrapper unchanged, and the control alone decides what follows.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(25)]
        public virtual short ButtonMin
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonMin", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ButtonMin;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonMin", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ButtonMin = value;
            }
        }
        /// <summary>
        /// Counterpart of ButtonMin, with the same lack of cross-checking on this side.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(26)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short ButtonMax
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonMax", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ButtonMax;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonMax", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ButtonMax = value;
            }
        }
        /// <summary>
        /// Button style enum from EditLib, forwarded without conversion.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(27)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual EditLib.ButtonStyleConstants ButtonStyle
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ButtonStyle;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ButtonStyle = value;
            }
        }
        /// <summary>
        /// Width as a short. Like the other widths, it reaches the control even if zero or
        /// negative.
        /// </summary>
        [DispIdAttribute(28)]
        [BindableAttribute(BindableSupport.Yes)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short ButtonWidth
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonWidth", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ButtonWidth;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonWidth", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ButtonWidth = value;
            }
        }
        /// <summary>
        /// Bool switch forwarded directly; reading it after a set returns the control's answer, not
        /// a cached copy.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(29)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual bool ButtonWrap
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonWrap", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ButtonWrap;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonWrap", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ButtonWrap = value;
            }
        }
        /// <summary>
        /// Bool forwarded under dispatch ID 30. ThreeDOnFocusInvert, further down, is a separate
        /// property with its own ID 103 and its own field on the control.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(30)]
        public virtual bool OnFocusInvert3D
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OnFocusInvert3D", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.OnFocusInvert3D;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OnFocusInvert3D", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.OnFocusInvert3D = value;
            }
        }
        /// <summary>
        /// Bool switch forwarded directly in both directions.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(31)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool OnFocusShadow
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OnFocusShadow", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.OnFocusShadow;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OnFocusShadow", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.OnFocusShadow = value;
            }
        }
        /// <summary>
        /// Drop shadow color, converted through the OLE color helpers like the other Color
        /// properties.
        /// </summary>
        [DispIdAttribute(32)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.UInt32")]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual System.Drawing.Color DropShadowColor
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DropShadowColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(this.ocx.DropShadowColor);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DropShadowColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DropShadowColor = AxHost.GetOleColorFromColor(value);
            }
        }
        /// <summary>
        /// Drop shadow width as a short, no validation on this side.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(33)]
        public virtual short DropShadowWidth
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DropShadowWidth", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DropShadowWidth;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DropShadowWidth", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DropShadowWidth = value;
            }
        }
        /// <summary>
        /// ThreeDText style enum. It heads a ThreeDText group together with the two colors and the
        /// offset below.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(34)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual EditLib.ThreeDTextConstants ThreeDText
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDText", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ThreeDText;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDText", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ThreeDText = value;
            }
        }
        /// <summary>
        /// Highlight color of the ThreeDText group, OLE-converted on each access.
        /// </summary>
        [DispIdAttribute(35)]
        [ComAliasName("System.UInt32")]
        [BindableAttribute(BindableSupport.Yes)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Color ThreeDTextHighlightColor
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDTextHighlightColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(this.ocx.ThreeDTextHighlightColor);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDTextHighlightColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ThreeDTextHighlightColor = AxHost.GetOleColorFromColor(value);
            }
        }
        /// <summary>
        /// Shadow color of the ThreeDText group, OLE-converted on each access.
        /// </summary>
        [ComAliasName("System.UInt32")]
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(36)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Color ThreeDTextShadowColor
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDTextShadowColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(this.ocx.ThreeDTextShadowColor);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDTextShadowColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ThreeDTextShadowColor = AxHost.GetOleColorFromColor(value);
            }
        }
        /// <summary>
        /// Offset as a short, forwarded unchanged.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(37)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual short ThreeDTextOffset
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDTextOffset", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ThreeDTextOffset;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDTextOffset", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ThreeDTextOffset = value;
            }
        }
        /// <summary>
        /// Write-only and hidden from the property grid. With no getter, reading Action is a
        /// compile-time error.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        [DispIdAttribute(38)]
        public virtual short Action
        {
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Action", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Forwarded on every assignment, so setting the same value twice calls the control
                // twice; no comparison with a previous value happens here.
                this.ocx.Action = value;
            }
        }
        /// <summary>
        /// Horizontal text alignment enum, forwarded unchanged. AlignTextV follows with its own
        /// enum type.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(39)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual EditLib.AlignTextHConstants AlignTextH
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AlignTextH", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AlignTextH;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AlignTextH", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AlignTextH = value;
            }
        }
        /// <summary>
        /// Uses a separate AlignTextVConstants type, so horizontal and vertical values cannot be
        /// swapped without a cast.
        /// </summary>
        [DispIdAttribute(40)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual EditLib.AlignTextVConstants AlignTextV
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AlignTextV", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AlignTextV;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AlignTextV", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AlignTextV = value;
            }
        }
        /// <summary>
        /// Bool forwarded to the control. IsNull, at dispatch ID 54, is the read-only state
        /// property reported alongside it.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(41)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool AllowNull
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AllowNull", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AllowNull;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AllowNull", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AllowNull = value;
            }
        }
        /// <summary>
        /// Enum forwarded unchanged; the wrapper does not interpret the value.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(42)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual EditLib.NoSpecialKeysConstants NoSpecialKeys
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("NoSpecialKeys", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.NoSpecialKeys;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("NoSpecialKeys", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.NoSpecialKeys = value;
            }
        }

        /// <summary>
        /// Bool switch forwarded directly. The wrapper neither raises nor suppresses the Advance
        /// event in response to it.
        /// </summary>
        [DispIdAttribute(43)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual bool AutoAdvance
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AutoAdvance", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AutoAdvance;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AutoAdvance", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AutoAdvance = value;
            }
        }
        /// <summary>
        /// Bool switch forwarded directly in both directions.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(44)]
        public virtual bool AutoBeep
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AutoBeep", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AutoBeep;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AutoBeep", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AutoBeep = value;
            }
        }
        /// <summary>
        /// CaretInsert and CaretOverWrite share the CaretConstants type, so a value read from one
        /// can be assigned to the other without a cast.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(45)]
        public virtual EditLib.CaretConstants CaretInsert
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CaretInsert", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CaretInsert;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CaretInsert", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CaretInsert = value;
            }
        }
        /// <summary>
        /// Second caret setting, handled like CaretInsert.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(46)]
        public virtual EditLib.CaretConstants CaretOverWrite
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CaretOverWrite", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CaretOverWrite;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CaretOverWrite", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CaretOverWrite = value;
            }
        }
        /// <summary>
        /// A 32-bit int, unlike most numeric properties here, which are short. Values above 32767
        /// therefore reach the control intact.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(47)]
        public virtual int CharPositionLeft
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CharPositionLeft", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CharPositionLeft;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CharPositionLeft", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CharPositionLeft = value;
            }
        }
        /// <summary>
        /// Int counterpart of CharPositionLeft, forwarded unchanged.
        /// </summary>
        [DispIdAttribute(48)]
        [BindableAttribute(BindableSupport.Yes)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int CharPositionRight
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CharPositionRight", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CharPositionRight;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CharPositionRight", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CharPositionRight = value;
            }
        }
        /// <summary>
        /// Int forwarded in both directions. The wrapper does not clamp it to the length of Text.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(49)]
        public virtual int CurrentPosition
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CurrentPosition", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CurrentPosition;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CurrentPosition", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CurrentPosition = value;
            }
        }
        /// <summary>
        /// Enum forwarded unchanged.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(50)]
        public virtual EditLib.UserEntryConstants UserEntry
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("UserEntry", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.UserEntry;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("UserEntry", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.UserEntry = value;
            }
        }
        /// <summary>
        /// Bool switch forwarded directly.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(51)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool HideSelection
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("HideSelection", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.HideSelection;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("HideSelection", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.HideSelection = value;
            }
        }
        /// <summary>
        /// Color for InvalidColor, OLE-converted on each access.
        /// </summary>
        [DispIdAttribute(52)]
        [ComAliasName("System.UInt32")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual System.Drawing.Color InvalidColor
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("InvalidColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(this.ocx.InvalidColor);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("InvalidColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.InvalidColor = AxHost.GetOleColorFromColor(value);
            }
        }
        /// <summary>
        /// Enum for InvalidOption, forwarded unchanged.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(53)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual EditLib.InvalidOptionConstants InvalidOption
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("InvalidOption", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.InvalidOption;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("InvalidOption", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.InvalidOption = value;
            }
        }
        /// <summary>
        /// Read-only flag from the control. It has no setter, and the getter throws before
        /// attachment instead of returning false.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(54)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual bool IsNull
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("IsNull", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.IsNull;
            }
        }
        /// <summary>
        /// Read-only. Like IsNull, it throws rather than guessing a value while ocx is null, so
        /// callers that may run early must handle InvalidActiveXStateException.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(55)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual bool IsValid
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("IsValid", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.IsValid;
            }
        }
        /// <summary>
        /// MarginLeft, MarginTop, MarginRight and MarginBottom are four independent shorts. Setting
        /// one does not touch the others.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(56)]
        public virtual short MarginLeft
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MarginLeft", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MarginLeft;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MarginLeft", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MarginLeft = value;
            }
        }
        /// <summary>
        /// Top margin, forwarded unchanged.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(57)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short MarginTop
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MarginTop", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MarginTop;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MarginTop", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MarginTop = value;
            }
        }
        /// <summary>
        /// Right margin, forwarded unchanged.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(58)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short MarginRight
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MarginRight", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MarginRight;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MarginRight", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MarginRight = value;
            }
        }
        /// <summary>
        /// Bottom margin, forwarded unchanged.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(59)]
        public virtual short MarginBottom
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MarginBottom", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MarginBottom;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MarginBottom", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MarginBottom = value;
            }
        }
        /// <summary>
        /// Color for NullColor, converted through the OLE helpers.
        /// </summary>
        [DispIdAttribute(60)]
        [ComAliasName("System.UInt32")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual System.Drawing.Color NullColor
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("NullColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(this.ocx.NullColor);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("NullColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.NullColor = AxHost.GetOleColorFromColor(value);
            }
        }
        /// <summary>
        /// Horizontal alignment enum for OnFocusAlignH, distinct from AlignTextH and stored
        /// separately on the control.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(61)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual EditLib.OnFocusAlignHConstants OnFocusAlignH
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OnFocusAlignH", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.OnFocusAlignH;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OnFocusAlignH", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.OnFocusAlignH = value;
            }
        }
        /// <summary>
        /// Vertical counterpart of OnFocusAlignH, with its own enum type.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(62)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual EditLib.OnFocusAlignVConstants OnFocusAlignV
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OnFocusAlignV", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.OnFocusAlignV;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OnFocusAlignV", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.OnFocusAlignV = value;
            }
        }
        /// <summary>
        /// Bool switch forwarded directly.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(63)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool OnFocusNoSelect
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OnFocusNoSelect", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.OnFocusNoSelect;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OnFocusNoSelect", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.OnFocusNoSelect = value;
            }
        }
        /// <summary>
        /// Enum forwarded unchanged.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(64)]
        public virtual EditLib.OnFocusPositionConstants OnFocusPosition
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OnFocusPosition", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.OnFocusPosition;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OnFocusPosition", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.OnFocusPosition = value;
            }
        }
        /// <summary>
        /// Int selection length. The wrapper does not check that SelStart plus SelLength stays
        /// within the text; that rule, if any, belongs to the control.
        /// </summary>
        [DispIdAttribute(65)]
        [BindableAttribute(BindableSupport.Yes)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int SelLength
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("SelLength", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SelLength;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("SelLength", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SelLength = value;
            }
        }
        /// <summary>
        /// Int selection start, forwarded as given. Setting it does not adjust SelLength on this
        /// side.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(66)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int SelStart
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("SelStart", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SelStart;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("SelStart", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SelStart = value;
            }
        }
        /// <summary>
        /// String forwarded both ways. A null assignment is passed to the control as null; no
        /// empty-string substitution happens here.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(67)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual string SelText
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("SelText", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SelText;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("SelText", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SelText = value;
            }
        }
        /// <summary>
        /// Enum forwarded unchanged.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(68)]
        public virtual EditLib.ControlTypeConstants ControlType
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ControlType", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ControlType;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ControlType", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ControlType = value;
            }
        }
        /// <summary>
        /// Bool switch forwarded directly.
        /// </summary>
        [DispIdAttribute(69)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual bool ButtonDefaultAction
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonDefaultAction", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ButtonDefaultAction;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonDefaultAction", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ButtonDefaultAction = value;
            }
        }
        /// <summary>
        /// Enum forwarded unchanged.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(70)]
        public virtual EditLib.DateCalcMethodConstants DateCalcMethod
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DateCalcMethod", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DateCalcMethod;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DateCalcMethod", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DateCalcMethod = value;
            }
        }
        /// <summary>
        /// Format enum. UserDefinedFormat, the next property, is a separate string that the wrapper
        /// forwards without consulting this setting.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(71)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual EditLib.DateTimeFormatConstants DateTimeFormat
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DateTimeFormat", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DateTimeFormat;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DateTimeFormat", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DateTimeFormat = value;
            }
        }
        /// <summary>
        /// String forwarded verbatim. The wrapper does not parse or validate the format text.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(72)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual string UserDefinedFormat
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("UserDefinedFormat", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.UserDefinedFormat;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("UserDefinedFormat", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.UserDefinedFormat = value;
            }
        }
        /// <summary>
        /// Kept as a string on both sides. The wrapper never parses it into DateTime, so its text
        /// format is whatever the control accepts.
        /// </summary>
        [DispIdAttribute(73)]
        [BindableAttribute(BindableSupport.Yes)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string DateMax
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DateMax", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DateMax;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DateMax", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DateMax = value;
            }
        }
        /// <summary>
        /// String counterpart of DateMax. No ordering check against DateMax happens here.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(74)]
        public virtual string DateMin
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DateMin", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DateMin;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DateMin", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DateMin = value;
            }
        }
        /// <summary>
        /// String forwarded both ways, separate from Text; the wrapper does not derive one from the
        /// other.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(75)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual string UnFmtText
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("UnFmtText", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.UnFmtText;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("UnFmtText", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.UnFmtText = value;
            }
        }
        /// <summary>
        /// String forwarded verbatim. Unlike Text, it has no base fallback and needs the control
        /// attached.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(76)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual string Value
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Value", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Value;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Value", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Value = value;
            }
        }
        /// <summary>
        /// Time bound kept as a string and forwarded unparsed.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(77)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string TimeMax
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TimeMax", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TimeMax;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TimeMax", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TimeMax = value;
            }
        }
        /// <summary>
        /// Lower time bound as a string. No comparison with TimeMax is made on this side.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(78)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual string TimeMin
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TimeMin", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TimeMin;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TimeMin", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TimeMin = value;
            }
        }
        /// <summary>
        /// String forwarded unchanged in both directions.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(79)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual string TimeString1159
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TimeString1159", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TimeString1159;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TimeString1159", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TimeString1159 = value;
            }
        }
        /// <summary>
        /// String forwarded unchanged in both directions, independently of TimeString1159.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(80)]
        public virtual string TimeString2359
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TimeString2359", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TimeString2359;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TimeString2359", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TimeString2359 = value;
            }
        }
        /// <summary>
        /// String forwarded verbatim; the wrapper does not parse it.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(81)]
        public virtual string DateDefault
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DateDefault", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DateDefault;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DateDefault", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DateDefault = value;
            }
        }
        /// <summary>
        /// String forwarded verbatim; the wrapper does not parse it.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(82)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual string TimeDefault
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TimeDefault", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TimeDefault;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TimeDefault", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TimeDefault = value;
            }
        }
        /// <summary>
        /// Enum forwarded unchanged.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(83)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual EditLib.TimeStyleConstants TimeStyle
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TimeStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TimeStyle;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TimeStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TimeStyle = value;
            }
        }
        /// <summary>
        /// Bool forwarded directly. The wrapper does not batch or defer its own property writes
        /// based on it.
        /// </summary>
        [DispIdAttribute(84)]
        [BindableAttribute(BindableSupport.Yes)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool Redraw
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Redraw", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Redraw;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Redraw", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Redraw = value;
            }
        }
        /// <summary>
        /// Read-only string from the control; there is no setter.
        /// </summary>
        [DispIdAttribute(85)]
        [BindableAttribute(BindableSupport.Yes)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string About
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("About", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.About;
            }
        }
        /// <summary>
        /// Color for BorderGrayAreaColor, OLE-converted on each access.
        /// </summary>
        [ComAliasName("System.UInt32")]
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(86)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Color BorderGrayAreaColor
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BorderGrayAreaColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(this.ocx.BorderGrayAreaColor);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BorderGrayAreaColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.BorderGrayAreaColor = AxHost.GetOleColorFromColor(value);
            }
        }
        /// <summary>
        /// Date as a string, forwarded without parsing. The wrapper does not keep it in step with
        /// Year, Month and Day; any link between them is the control's.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(87)]
        public virtual string DateValue
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DateValue", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DateValue;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DateValue", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DateValue = value;
            }
        }
        /// <summary>
        /// Time as a string, forwarded without parsing.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(88)]
        public virtual string TimeValue
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TimeValue", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TimeValue;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TimeValue", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TimeValue = value;
            }
        }
        /// <summary>
        /// Year, Month, Day, Hour, Min and Sec are separate shorts, each forwarded on its own.
        /// Setting Month to 13 is not rejected here; the control alone decides.
        /// </summary>
        [DispIdAttribute(89)]
        [BindableAttribute(BindableSupport.Yes)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short Year
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Year", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Year;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Year", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Year = value;
            }
        }
        /// <summary>
        /// Month as a short, forwarded without range checking.
        /// </summary>
        [DispIdAttribute(90)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual short Month
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Month", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Month;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Month", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Month = value;
            }
        }
        /// <summary>
        /// Day as a short, forwarded without checking it against the month.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(91)]
        public virtual short Day
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Day", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Day;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Day", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Day = value;
            }
        }
        /// <summary>
        /// Hour as a short, forwarded unchanged.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(92)]
        public virtual short Hour
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Hour", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Hour;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Hour", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Hour = value;
            }
        }
        /// <summary>
        /// Minute as a short, named Min. It is unrelated to DateMin and TimeMin.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(93)]
        public virtual short Min
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Min", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Min;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Min", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Min = value;
            }
        }
        /// <summary>
        /// Seconds as a short, forwarded unchanged.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(94)]
        public virtual short Sec
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Sec", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Sec;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Sec", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Sec = value;
            }
        }
        /// <summary>
        /// Bool forwarded directly.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(95)]
        public virtual bool AllowModifiedFlag
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AllowModifiedFlag", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AllowModifiedFlag;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AllowModifiedFlag", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AllowModifiedFlag = value;
            }
        }
        /// <summary>
        /// Dispatch IDs in this stretch are not in declaration order (103, 110, 106, 107...). Each
        /// attribute stands on its own, so member order in this file has no effect on them.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(103)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool ThreeDOnFocusInvert
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDOnFocusInvert", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ThreeDOnFocusInvert;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDOnFocusInvert", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ThreeDOnFocusInvert = value;
            }
        }
        /// <summary>
        /// Frame color under dispatch ID 110, converted through the OLE helpers. It pairs by name
        /// with ThreeDFrameWidth much earlier.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(110)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color ThreeDFrameColor
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDFrameColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(this.ocx.ThreeDFrameColor);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDFrameColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ThreeDFrameColor = AxHost.GetOleColorFromColor(value);
            }
        }
        /// <summary>
        /// Enum forwarded unchanged.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(106)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual EditLib.AppearanceConstants Appearance
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Appearance", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Appearance;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Appearance", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Appearance = value;
            }
        }
        /// <summary>
        /// BorderDropShadow enum, followed by its color and width. The three are separate from
        /// DropShadowColor and DropShadowWidth declared earlier.
        /// </summary>
        [DispIdAttribute(107)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual EditLib.BorderDropShadowConstants BorderDropShadow
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BorderDropShadow", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.BorderDropShadow;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BorderDropShadow", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.BorderDropShadow = value;
            }
        }
        /// <summary>
        /// Color for BorderDropShadowColor, converted like the other OLE colors.
        /// </summary>
        [DispIdAttribute(108)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BindableAttribute(BindableSupport.Yes)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color BorderDropShadowColor
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BorderDropShadowColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(this.ocx.BorderDropShadowColor);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BorderDropShadowColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.BorderDropShadowColor = AxHost.GetOleColorFromColor(value);
            }
        }
        /// <summary>
        /// Width as a short, forwarded unchanged.
        /// </summary>
        [DispIdAttribute(109)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual short BorderDropShadowWidth
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BorderDropShadowWidth", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.BorderDropShadowWidth;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BorderDropShadowWidth", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.BorderDropShadowWidth = value;
            }
        }
        /// <summary>
        /// Enum forwarded unchanged. The PopUp and PopUpClose events are raised independently of
        /// this setter.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(111)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual EditLib.PopUpTypeConstants PopUpType
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PopUpType", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PopUpType;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PopUpType", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PopUpType = value;
            }
        }
        /// <summary>
        /// Short forwarded unchanged; the wrapper does not interpret it.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(112)]
        public virtual short DateCalcY2KSplit
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DateCalcY2KSplit", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DateCalcY2KSplit;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DateCalcY2KSplit", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DateCalcY2KSplit = value;
            }
        }
        /// <summary>
        /// The only property here marked BindableSupport.Default instead of Yes. It is otherwise
        /// forwarded like the other string properties.
        /// </summary>
        [BindableAttribute(BindableSupport.Default)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(104)]
        public virtual string fpBoundVal
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("fpBoundVal", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.fpBoundVal;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("fpBoundVal", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.fpBoundVal = value;
            }
        }
        /// <summary>
        /// Enum forwarded unchanged; it is separate from the int CurrentPosition.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(114)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual EditLib.CaretPositionConstants CaretPosition
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CaretPosition", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CaretPosition;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CaretPosition", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CaretPosition = value;
            }
        }
        /// <summary>
        /// IncYear through IncSecond are six independent shorts forwarded unchanged. Negative
        /// values are not blocked on this side.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(115)]
        public virtual short IncYear
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("IncYear", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.IncYear;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("IncYear", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.IncYear = value;
            }
        }
        /// <summary>
        /// Month step as a short, forwarded unchanged.
        /// </summary>
        [DispIdAttribute(116)]
        [BindableAttribute(BindableSupport.Yes)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short IncMonth
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("IncMonth", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.IncMonth;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("IncMonth", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.IncMonth = value;
            }
        }
        /// <summary>
        /// Day step as a short, forwarded unchanged.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(117)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual short IncDay
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("IncDay", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.IncDay;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("IncDay", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.IncDay = value;
            }
        }
        /// <summary>
        /// Hour step as a short, forwarded unchanged.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(118)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual short IncHour
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("IncHour", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.IncHour;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("IncHour", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.IncHour = value;
            }
        }
        /// <summary>
        /// Minute step as a short, forwarded unchanged.
        /// </summary>
        [DispIdAttribute(119)]
        [BindableAttribute(BindableSupport.Yes)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short IncMinute
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("IncMinute", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.IncMinute;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("IncMinute", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.IncMinute = value;
            }
        }
        /// <summary>
        /// Second step as a short, forwarded unchanged.
        /// </summary>
        [DispIdAttribute(120)]
        [BindableAttribute(BindableSupport.Yes)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short IncSecond
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("IncSecond", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.IncSecond;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("IncSecond", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.IncSecond = value;
            }
        }
        /// <summary>
        /// Button color, converted through the OLE helpers.
        /// </summary>
        [DispIdAttribute(121)]
        [ComAliasName("System.UInt32")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual System.Drawing.Color ButtonColor
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(this.ocx.ButtonColor);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ButtonColor = AxHost.GetOleColorFromColor(value);
            }
        }
        /// <summary>
        /// Bool switch forwarded directly.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(122)]
        public virtual bool AutoMenu
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AutoMenu", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AutoMenu;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AutoMenu", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AutoMenu = value;
            }
        }
        /// <summary>
        /// Read-only short computed by the control; there is no setter.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(133)]
        public virtual short DayOfYear
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DayOfYear", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DayOfYear;
            }
        }
        /// <summary>
        /// Read-only short from the control; there is no setter.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(134)]
        public virtual short WeekOfYear
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("WeekOfYear", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.WeekOfYear;
            }
        }
        /// <summary>
        /// Read-only short from the control; there is no setter.
        /// </summary>
        [DispIdAttribute(135)]
        [BindableAttribute(BindableSupport.Yes)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short WeekDay
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("WeekDay", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.WeekDay;
            }
        }
        /// <summary>
        /// Settable short. FiscalYear and FiscalQuarter below are read-only, so changing values on
        /// the control, such as this one, is the only way their results can change.
        /// </summary>
        [DispIdAttribute(136)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual short StartMonth
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("StartMonth", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.StartMonth;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("StartMonth", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.StartMonth = value;
            }
        }
        /// <summary>
        /// Read-only short; the value comes entirely from the control.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(137)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short FiscalYear
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FiscalYear", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FiscalYear;
            }
        }
        /// <summary>
        /// Read-only short; the value comes entirely from the control.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(138)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short FiscalQuarter
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FiscalQuarter", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FiscalQuarter;
            }
        }
        /// <summary>
        /// Enum forwarded unchanged.
        /// </summary>
        [DispIdAttribute(139)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual EditLib.ButtonAlignConstants ButtonAlign
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonAlign", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ButtonAlign;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonAlign", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ButtonAlign = value;
            }
        }
        /// <summary>
        /// Enum forwarded unchanged.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(140)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual EditLib.BoundDataTypeConstants BoundDataType
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BoundDataType", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.BoundDataType;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BoundDataType", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.BoundDataType = value;
            }
        }
        /// <summary>
        /// Enum forwarded unchanged. It is separate from Control.AllowDrop, which this property
        /// does not touch.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(141)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual EditLib.OLEDropModeConstants OLEDropMode
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OLEDropMode", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.OLEDropMode;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OLEDropMode", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.OLEDropMode = value;
            }
        }
        /// <summary>
        /// Enum forwarded unchanged. OLEDrag, further down, starts a drag explicitly regardless of
        /// this value on the managed side.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(143)]
        public virtual EditLib.OLEDragModeConstants OLEDragMode
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OLEDragMode", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.OLEDragMode;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OLEDragMode", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.OLEDragMode = value;
            }
        }
        /// <summary>
        /// Writes the control's font name directly. base.Font is not updated, so the Font getter
        /// reflects the change only while the control is attached and PropsValid holds, and returns
        /// the older base font otherwise.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(150)]
        public virtual string FontName
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontName", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FontName;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontName", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FontName = value;
            }
        }
        /// <summary>
        /// Bold flag, with the same effect on Font as FontName: the control changes and the base
        /// copy does not.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(151)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool FontBold
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontBold", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FontBold;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontBold", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FontBold = value;
            }
        }
        /// <summary>
        /// Italic flag, written to the control only.
        /// </summary>
        [DispIdAttribute(152)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual bool FontItalic
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontItalic", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FontItalic;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontItalic", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FontItalic = value;
            }
        }
        /// <summary>
        /// Strikethrough flag, written to the control only.
        /// </summary>
        [BindableAttribute(BindableSupport.Yes)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(153)]
        public virtual bool FontStrikethru
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontStrikethru", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FontStrikethru;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontStrikethru", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FontStrikethru = value;
            }
        }
        /// <summary>
        /// Underline flag, written to the control only.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BindableAttribute(BindableSupport.Yes)]
        [DispIdAttribute(154)]
        public virtual bool FontUnderline
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontUnderline", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FontUnderline;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontUnderline", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FontUnderline = value;
            }
        }
        /// <summary>
        /// Float size written to the control only. base.Font keeps its old size, so a fallback read
        /// of Font can disagree with this value.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(155)]
        [BindableAttribute(BindableSupport.Yes)]
        public virtual float FontSize
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontSize", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FontSize;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontSize", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FontSize = value;
            }
        }

        /// <summary>
        /// Asks the control to begin a drag. It throws InvalidActiveXStateException with
        /// MethodInvoke as the kind when called before attachment.
        /// </summary>
        public virtual void OLEDrag()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("OLEDrag", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.OLEDrag();
        }
        /// <summary>
        /// CalYearHeaderStyle and the Cal methods that follow are fire-and-forget calls: each
        /// forwards its argument and returns nothing. There are no matching getters, so the wrapper
        /// cannot read these settings back.
        /// </summary>
        public virtual void CalYearHeaderStyle(short nStyle)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("CalYearHeaderStyle", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CalYearHeaderStyle(nStyle);
        }
        /// <summary>
        /// Short argument forwarded unchanged to the control.
        /// </summary>
        public virtual void CalWeekDayHeader(short nHeader)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("CalWeekDayHeader", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CalWeekDayHeader(nHeader);
        }
        /// <summary>
        /// Short increment forwarded as given; no sign or range check happens here.
        /// </summary>
        public virtual void CalYearSpeedInc(short nIncrement)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("CalYearSpeedInc", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CalYearSpeedInc(nIncrement);
        }
        /// <summary>
        /// Short increment forwarded as given, separately from CalYearSpeedInc.
        /// </summary>
        public virtual void CalMonthSpeedInc(short nIncrement)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("CalMonthSpeedInc", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CalMonthSpeedInc(nIncrement);
        }
        /// <summary>
        /// Short style forwarded unchanged.
        /// </summary>
        public virtual void CalMonthHeaderStyle(short nStyle)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("CalMonthHeaderStyle", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CalMonthHeaderStyle(nStyle);
        }
        /// <summary>
        /// Short style forwarded unchanged.
        /// </summary>
        public virtual void CalHeaderStyle(short nStyle)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("CalHeaderStyle", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CalHeaderStyle(nStyle);
        }
        /// <summary>
        /// The only Cal method in this group taking a bool instead of a short.
        /// </summary>
        public virtual void CalGrayAreaAllowScroll(bool bScroll)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("CalGrayAreaAllowScroll", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CalGrayAreaAllowScroll(bScroll);
        }
        /// <summary>
        /// Short style forwarded unchanged.
        /// </summary>
        public virtual void CalGrayAreaStyle(short nStyle)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("CalGrayAreaStyle", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CalGrayAreaStyle(nStyle);
        }
        /// <summary>
        /// Short value forwarded unchanged; the wrapper does not check it against a weekday range.
        /// </summary>
        public virtual void CalFirstDay(short nFirstDay)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("CalFirstDay", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CalFirstDay(nFirstDay);
        }
        /// <summary>
        /// Short value forwarded unchanged.
        /// </summary>
        public virtual void CalDisplayFormat(short nDisplayFormat)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("CalDisplayFormat", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CalDisplayFormat(nDisplayFormat);
        }
        /// <summary>
        /// Returns the string the control computes from the input date string and the three short
        /// adjustments. The wrapper neither parses strDate nor checks the adjustments.
        /// </summary>
        public virtual string AdjustDate(string strDate, short nYearAdjust, short nMonthAdjust, short nDayAdjust)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AdjustDate", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AdjustDate(strDate, nYearAdjust, nMonthAdjust, nDayAdjust);
        }
        /// <summary>
        /// Shows the control's about box. AxHost calls it through the delegate registered in the
        /// constructor, so the same null check guards both paths.
        /// </summary>
        public virtual void AboutBox()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AboutBox();
        }
        /// <summary>
        /// Indexed COM properties surface as get_/set_ method pairs, since C# cannot declare named
        /// indexed properties. This one writes the name at the given short index, with no bounds
        /// check on this side.
        /// </summary>
        public virtual void set_ShortMonthName(short index, string pVal)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ShortMonthName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ShortMonthName(index, pVal);
        }
        /// <summary>
        /// Reads the name stored at index. An index the control rejects fails inside the control
        /// call, not here.
        /// </summary>
        public virtual string get_ShortMonthName(short index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ShortMonthName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ShortMonthName(index);
        }
        /// <summary>
        /// Setter half of the LongMonthName pair; index and text are forwarded as given.
        /// </summary>
        public virtual void set_LongMonthName(short index, string pVal)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_LongMonthName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_LongMonthName(index, pVal);
        }
        /// <summary>
        /// Getter half of the LongMonthName pair.
        /// </summary>
        public virtual string get_LongMonthName(short index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_LongMonthName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_LongMonthName(index);
        }
        /// <summary>
        /// Setter half of the ShortDayName pair; index and text are forwarded as given.
        /// </summary>
        public virtual void set_ShortDayName(short index, string pVal)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ShortDayName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ShortDayName(index, pVal);
        }
        /// <summary>
        /// Getter half of the ShortDayName pair.
        /// </summary>
        public virtual string get_ShortDayName(short index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ShortDayName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ShortDayName(index);
        }
        /// <summary>
        /// Setter half of the LongDayName pair; index and text are forwarded as given.
        /// </summary>
        public virtual void set_LongDayName(short index, string pVal)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_LongDayName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_LongDayName(index, pVal);
        }
        /// <summary>
        /// Getter half of the LongDayName pair.
        /// </summary>
        public virtual string get_LongDayName(short index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_LongDayName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_LongDayName(index);
        }

        /// <summary>
        /// AxHost calls this override to hook the control's events. The sink must exist before the
        /// cookie because the cookie's constructor advises it. Any failure is swallowed, and then
        /// none of the public events is raised through this connection.
        /// </summary>
        protected override void CreateSink()
        {
            try
            {
                // The sink receives this instance, which gives it a path to the internal RaiseOn
                // methods below.
                eventMulticaster = new AxfpDateTimeEventMulticaster(this);
                // ConnectionPointCookie finds the control's connection point for the _DfpDateTime
                // interface and advises the sink to it. The cookie it returns is the only handle
                // DetachSink has for undoing that.
                cookie = new AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(_DfpDateTime));
            }
            catch (Exception)
            {
            }
        }
        /// <summary>
        /// AxHost calls this override to tear down event delivery. Exceptions are discarded here as
        /// well.
        /// </summary>
        protected override void DetachSink()
        {
            try
            {
                // If cookie was never assigned, this call throws a NullReferenceException, which
                // the catch absorbs, so DetachSink is harmless after a failed CreateSink.
                cookie.Disconnect();
            }
            catch (Exception)
            {
            }
        }
        /// <summary>
        /// AxHost calls this override once the COM object exists, to fetch typed interfaces.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                // GetOcx returns the underlying COM object, and the cast queries it for
                // IfpDateTime. On InvalidCastException, ocx stays null and every strict member
                // keeps throwing InvalidActiveXStateException.
                this.ocx = (EditLib.IfpDateTime)this.GetOcx();
            }
            catch (Exception)
            {
            }
        }
        /// <summary>
        /// The events through Change are fired only by the internal RaiseOn methods. Most use
        /// handler types from EditLib named after the _DfpDateTime interface; PopUpClose and Change
        /// use System.EventHandler with plain EventArgs.
        /// </summary>
        public event _DfpDateTime_OLEStartDragEventHandler OLEStartDrag;
        public event _DfpDateTime_OLESetDataEventHandler OLESetData;
        public event _DfpDateTime_OLEGiveFeedbackEventHandler OLEGiveFeedback;
        public event _DfpDateTime_OLEDragOverEventHandler OLEDragOver;
        public event _DfpDateTime_OLEDragDropEventHandler OLEDragDrop;
        public event _DfpDateTime_OLECompleteDragEventHandler OLECompleteDrag;
        /// <summary>
        /// Control already declares MouseUp, MouseMove and MouseDown. These carry an Event suffix
        /// and are separate events, so a handler on Control.MouseUp is not called by
        /// RaiseOnMouseUpEvent.
        /// </summary>
        public event _DfpDateTime_MouseUpEventHandler MouseUpEvent;
        public event _DfpDateTime_MouseMoveEventHandler MouseMoveEvent;
        public event _DfpDateTime_MouseDownEventHandler MouseDownEvent;
        /// <summary>
        /// Same pattern for the key events: KeyUpEvent, KeyPressEvent and KeyDownEvent are separate
        /// from Control's KeyUp, KeyPress and KeyDown.
        /// </summary>
        public event _DfpDateTime_KeyUpEventHandler KeyUpEvent;
        public event _DfpDateTime_KeyPressEventHandler KeyPressEvent;
        public event _DfpDateTime_KeyDownEventHandler KeyDownEvent;
        /// <summary>
        /// Uses plain EventHandler, so handlers receive EventArgs rather than a control-specific
        /// argument type.
        /// </summary>
        public event System.EventHandler PopUpClose;
        public event _DfpDateTime_PopUpEventHandler PopUp;
        public event _DfpDateTime_UserErrorEventHandler UserError;
        public event _DfpDateTime_InvalidDataEventHandler InvalidData;
        /// <summary>
        /// Control's equivalent event is called DoubleClick, so DblClick sits beside it without a
        /// suffix and is raised separately.
        /// </summary>
        public event _DfpDateTime_DblClickEventHandler DblClick;
        /// <summary>
        /// Separate from Control.Click, for the same reason as the mouse events.
        /// </summary>
        public event _DfpDateTime_ClickEventHandler ClickEvent;
        public event _DfpDateTime_ChangeModeEventHandler ChangeMode;
        public event _DfpDateTime_ButtonHitEventHandler ButtonHit;
        /// <summary>
        /// The DefaultEvent on the class names this event.
        /// </summary>
        public event _DfpDateTime_AdvanceEventHandler Advance;
        /// <summary>
        /// Uses plain EventHandler like PopUpClose.
        /// </summary>
        public event System.EventHandler Change;
        /// <summary>
        /// Returns without effect when no handler is attached. Otherwise the delegate runs each
        /// subscribed handler in the order they were added, and an exception from one stops the
        /// rest. The sender is forwarded as received, not replaced with this control.
        /// </summary>
        internal void RaiseOnOLEStartDrag(object sender, _DfpDateTime_OLEStartDragEvent e)
        {
            if ((this.OLEStartDrag != null))
            {
                this.OLEStartDrag(sender, e);
            }
        }
        /// <summary>
        /// Same null-checked forwarding; the argument object reaches handlers exactly as the caller
        /// built it.
        /// </summary>
        internal void RaiseOnOLESetData(object sender, _DfpDateTime_OLESetDataEvent e)
        {
            if ((this.OLESetData != null))
            {
                this.OLESetData(sender, e);
            }
        }
        /// <summary>
        /// Null-checked forwarding of the OLEGiveFeedback arguments to every subscribed handler.
        /// </summary>
        internal void RaiseOnOLEGiveFeedback(object sender, _DfpDateTime_OLEGiveFeedbackEvent e)
        {
            if ((this.OLEGiveFeedback != null))
            {
                this.OLEGiveFeedback(sender, e);
            }
        }
        /// <summary>
        /// Null-checked forwarding of the OLEDragOver arguments.
        /// </summary>
        internal void RaiseOnOLEDragOver(object sender, _DfpDateTime_OLEDragOverEvent e)
        {
            if ((this.OLEDragOver != null))
            {
                this.OLEDragOver(sender, e);
            }
        }
        /// <summary>
        /// Null-checked forwarding of the OLEDragDrop arguments.
        /// </summary>
        internal void RaiseOnOLEDragDrop(object sender, _DfpDateTime_OLEDragDropEvent e)
        {
            if ((this.OLEDragDrop != null))
            {
                this.OLEDragDrop(sender, e);
            }
        }
        /// <summary>
        /// Null-checked forwarding of the OLECompleteDrag arguments.
        /// </summary>
        internal void RaiseOnOLECompleteDrag(object sender, _DfpDateTime_OLECompleteDragEvent e)
        {
            if ((this.OLECompleteDrag != null))
            {
                this.OLECompleteDrag(sender, e);
            }
        }
        /// <summary>
        /// Fires MouseUpEvent only. Control.MouseUp subscribers are not reached from here.
        /// </summary>
        internal void RaiseOnMouseUpEvent(object sender, _DfpDateTime_MouseUpEvent e)
        {
            if ((this.MouseUpEvent != null))
            {
                this.MouseUpEvent(sender, e);
            }
        }
        /// <summary>
        /// Fires MouseMoveEvent only, leaving Control.MouseMove untouched.
        /// </summary>
        internal void RaiseOnMouseMoveEvent(object sender, _DfpDateTime_MouseMoveEvent e)
        {
            if ((this.MouseMoveEvent != null))
            {
                this.MouseMoveEvent(sender, e);
            }
        }
        /// <summary>
        /// Fires MouseDownEvent only, leaving Control.MouseDown untouched.
        /// </summary>
        internal void RaiseOnMouseDownEvent(object sender, _DfpDateTime_MouseDownEvent e)
        {
            if ((this.MouseDownEvent != null))
            {
                this.MouseDownEvent(sender, e);
            }
        }
        /// <summary>
        /// Fires KeyUpEvent only, leaving Control.KeyUp untouched.
        /// </summary>
        internal void RaiseOnKeyUpEvent(object sender, _DfpDateTime_KeyUpEvent e)
        {
            if ((this.KeyUpEvent != null))
            {
                this.KeyUpEvent(sender, e);
            }
        }
        /// <summary>
        /// Fires KeyPressEvent only, leaving Control.KeyPress untouched.
        /// </summary>
        internal void RaiseOnKeyPressEvent(object sender, _DfpDateTime_KeyPressEvent e)
        {
            if ((this.KeyPressEvent != null))
            {
                this.KeyPressEvent(sender, e);
            }
        }
        /// <summary>
        /// Fires KeyDownEvent only, leaving Control.KeyDown untouched.
        /// </summary>
        internal void RaiseOnKeyDownEvent(object sender, _DfpDateTime_KeyDownEvent e)
        {
            if ((this.KeyDownEvent != null))
            {
                this.KeyDownEvent(sender, e);
            }
        }
        /// <summary>
        /// Forwards a plain EventArgs to PopUpClose handlers when any are attached.
        /// </summary>
        internal void RaiseOnPopUpClose(object sender, System.EventArgs e)
        {
            if ((this.PopUpClose != null))
            {
                this.PopUpClose(sender, e);
            }
        }
        /// <summary>
        /// Null-checked forwarding of the PopUp arguments.
        /// </summary>
        internal void RaiseOnPopUp(object sender, _DfpDateTime_PopUpEvent e)
        {
            if ((this.PopUp != null))
            {
                this.PopUp(sender, e);
            }
        }
        /// <summary>
        /// Null-checked forwarding of the UserError arguments.
        /// </summary>
        internal void RaiseOnUserError(object sender, _DfpDateTime_UserErrorEvent e)
        {
            if ((this.UserError != null))
            {
                this.UserError(sender, e);
            }
        }
        /// <summary>
        /// Null-checked forwarding of the InvalidData arguments.
        /// </summary>
        internal void RaiseOnInvalidData(object sender, _DfpDateTime_InvalidDataEvent e)
        {
            if ((this.InvalidData != null))
            {
                this.InvalidData(sender, e);
            }
        }
        /// <summary>
        /// Fires DblClick, not Control.DoubleClick.
        /// </summary>
        internal void RaiseOnDblClick(object sender, _DfpDateTime_DblClickEvent e)
        {
            if ((this.DblClick != null))
            {
                this.DblClick(sender, e);
            }
        }
        /// <summary>
        /// Fires ClickEvent, not Control.Click.
        /// </summary>
        internal void RaiseOnClickEvent(object sender, _DfpDateTime_ClickEvent e)
        {
            if ((this.ClickEvent != null))
            {
                this.ClickEvent(sender, e);
            }
        }
        /// <summary>
        /// Null-checked forwarding of the ChangeMode arguments.
        /// </summary>
        internal void RaiseOnChangeMode(object sender, _DfpDateTime_ChangeModeEvent e)
        {
            if ((this.ChangeMode != null))
            {
                this.ChangeMode(sender, e);
            }
        }
        /// <summary>
        /// Null-checked forwarding of the ButtonHit arguments.
        /// </summary>
        internal void RaiseOnButtonHit(object sender, _DfpDateTime_ButtonHitEvent e)
        {
            if ((this.ButtonHit != null))
            {
                this.ButtonHit(sender, e);
            }
        }
        /// <summary>
        /// Fires Advance, the class's default event, when handlers are attached.
        /// </summary>
        internal void RaiseOnAdvance(object sender, _DfpDateTime_AdvanceEvent e)
        {
            if ((this.Advance != null))
            {
                this.Advance(sender, e);
            }
        }
        /// <summary>
        /// Forwards a plain EventArgs to Change handlers; with none attached, nothing happens.
        /// </summary>
        internal void RaiseOnChange(object sender, System.EventArgs e)
        {
            if ((this.Change != null))
            {
                this.Change(sender, e);
            }
        }
    }
}
