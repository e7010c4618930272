/*
 * Wraps an ActiveX boolean edit control for Windows Forms hosting by deriving from AxHost, and
 * exposes the COM properties, methods and events of the EditLib interfaces as .NET members.
 * AttachInterfaces stores the control's IfpBoolean interface in ocx. Nearly every property and
 * method then forwards straight to ocx and throws InvalidActiveXStateException while ocx is still
 * null. CreateSink connects an AxfpBooleanEventMulticaster to the control's _DfpBoolean event
 * interface through a connection point, and the internal RaiseOn methods turn notifications into
 * the public .NET events. Colors, pictures and fonts are converted between System.Drawing types
 * and their OLE forms on every get and set, with no copy kept here except the base values written
 * by Enabled and Font.
 */
namespace AxEditLib
{
    using System;
    using System.Drawing;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;
    using System.ComponentModel;
    /// <summary>
    /// Represents an ActiveX Control fpBoolean
    /// </summary>
    [System.Windows.Forms.AxHost.ClsidAttribute("{dd55d143-ebf7-11d0-8810-0000c0e5948c}")]
    [DefaultProperty("Value")]
    [DefaultEvent("Advance")]
    [DesignTimeVisible(true)]
    public class AxfpBoolean : AxHost
    {

        /// <summary>
        /// Interface pointer to the hosted control, assigned only by AttachInterfaces. It stays
        /// null before the control is created and if the cast there fails. Every pass-through
        /// member checks it first, while Enabled and Font fall back to the base class instead of
        /// throwing.
        /// </summary>
        private EditLib.IfpBoolean ocx;
        /// <summary>
        /// Sink object built in CreateSink, constructed with a reference to this control and
        /// registered with the connection point. Holding it in a field keeps a managed reference to
        /// it for as long as this wrapper lives.
        /// </summary>
        private AxfpBooleanEventMulticaster eventMulticaster;
        /// <summary>
        /// Connection to the control's _DfpBoolean event source, created in CreateSink and
        /// disconnected in DetachSink. It is null if CreateSink never ran or failed before the
        /// assignment.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;

        /// <summary>
        /// Constructor
        /// </summary>
        public AxfpBoolean() : base("dd55d143-ebf7-11d0-8810-0000c0e5948c")
        {
            // The base constructor receives the class ID string that AxHost uses to create the COM
            // object. Registering AboutBox as the about-box delegate lets AxHost's about-box
            // support call into the control. That call throws InvalidActiveXStateException if it
            // arrives before ocx is attached.
            SetAboutBoxDelegate(new AboutBoxDelegate(this.AboutBox));
        }

        /// <summary>
        /// String pass-through under dispatch ID 70: the getter returns whatever the control
        /// supplies and the setter hands the value over unchanged, empty or null included. Hidden
        /// serialization visibility, shared by every property here, keeps the Windows Forms
        /// designer from writing the property into generated code.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(70)]
        public virtual System.String Caption
        {
            get
            {
                // ocx is null until AttachInterfaces succeeds, so reading this on a control that
                // has not been created, or whose interface cast failed, throws. The exception
                // carries the member name and PropertyGet so the caller can tell which access came
                // too early. The same guard, with PropertySet or MethodInvoke, opens every other
                // pass-through member in this class except Enabled and Font.
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Caption", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Caption;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Caption", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Caption = value;
            }
        }

        /// <summary>
        /// Unlike the plain pass-throughs, this overrides Control.Enabled and never throws for a
        /// missing control: it keeps the value in the base class and mirrors it into the control
        /// once one exists. The negative dispatch ID marks it as an OLE stock property rather than
        /// one specific to this control.
        /// </summary>
        [Browsable(true)]
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(-514)]
        public override bool Enabled
        {
            get{
                // The control's own value is read only when the interface exists and
                // AxHost.PropsValid returns true. In every other case, for instance while the host
                // is still setting the wrapper up, the value last stored in base.Enabled is
                // returned.
                if (((ocx != null)
                            && base.PropsValid())) {
                        return ocx.Enabled; }
                        return base.Enabled;
            }
            set{
                // Writing the base first means the value survives while there is no control yet,
                // so a later read through the fallback path still returns it even if ocx never
                // attaches.
                base.Enabled = value;
                // Once the control is attached, the same value is pushed to it as well, so the
                // base and the control hold the same setting after this setter returns.
                if ((ocx != null)) {
                        ocx.Enabled = value;
                }
            }
        }

        /// <summary>
        /// Picture pass-through under stock dispatch ID -522 whose COM side is an IPictureDisp, as
        /// ComAliasName records. Both accessors convert through AxHost helpers, so callers only
        /// deal in System.Drawing.Image.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(-522)]
        [ComAliasName("stdole.IPictureDisp")]
        public virtual System.Drawing.Image MouseIcon
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MouseIcon", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The helper takes an object, hence the cast, and turns the control's IPictureDisp
                // into a managed Image.
                return AxHost.GetPictureFromIPicture((object)(ocx.MouseIcon));
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MouseIcon", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The Image is turned into an OLE picture object and cast to IPictureDisp, the
                // type the interface property is declared with.
                ocx.MouseIcon = ((stdole.IPictureDisp)(AxHost.GetIPictureFromPicture(value)));
            }
        }

        /// <summary>
        /// Enum pass-through for EditLib.MousePointerConstants under stock dispatch ID -521. A C#
        /// enum accepts any value of its underlying integer type through a cast, so a number
        /// outside the named constants reaches the control unchanged, because this wrapper does not
        /// check it.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(-521)]
        public virtual EditLib.MousePointerConstants MousePointer
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MousePointer", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.MousePointer;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MousePointer", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MousePointer = value;
            }
        }

        /// <summary>
        /// Overrides Control.Font with the same fallback scheme as Enabled. The base class always
        /// holds the last value set here, and the control's font is read only once the control is
        /// attached and PropsValid is true.
        /// </summary>
        [Browsable(true)]
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(-512)]
        [ComAliasName("stdole.IFontDisp")]
        public override System.Drawing.Font Font
        {
            get{
                if (((ocx != null)
                            && base.PropsValid())) {
                        // GetFontFromIFont converts the control's IFontDisp into a
                        // System.Drawing.Font, so this branch reports the control's current font
                        // rather than the one kept in base.Font.
                        return GetFontFromIFont(ocx.Font); }
                        return base.Font;
            }
            set{
                // Storing in the base first lets a font assigned before the control exists still
                // be reported by the fallback branch of the getter.
                base.Font = value;
                if ((ocx != null)) {
                        // GetIFontFromFont builds an OLE font object from the managed font. It is
                        // cast to IFontDisp, as the interface property is typed.
                        ocx.Font = ((stdole.IFontDisp)(AxHost.GetIFontFromFont(value)));
                }
            }
        }

        /// <summary>
        /// Boolean pass-through under stock dispatch ID -516. It has no base fallback, so unlike
        /// Enabled it throws when read or written before the control is attached.
        /// </summary>
        [Browsable(true)]
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(-516)]
        public virtual bool TabStop
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TabStop", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TabStop;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TabStop", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TabStop = value;
            }
        }

        /// <summary>
        /// Read-only Int32 taken from the control's own hWnd property, under stock dispatch ID
        /// -515. Browsable(false) hides it from the property grid. It reads the control's value and
        /// does not consult Control.Handle.
        /// </summary>
        [Bindable(true)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(-515)]
        [ComAliasName("System.Int32")]
        public virtual System.Int32 hWnd
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("hWnd", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.hWnd;
            }
        }

        /// <summary>
        /// Passes EditLib.ThreeDStylesConstants through under dispatch ID 7. ThreeDOutsideStyle
        /// below uses the same enum type under ID 11.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(7)]
        public virtual EditLib.ThreeDStylesConstants ThreeDInsideStyle
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDInsideStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ThreeDInsideStyle;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDInsideStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ThreeDInsideStyle = value;
            }
        }

        /// <summary>
        /// Color pass-through: the interface holds a 32-bit unsigned OLE color, which ComAliasName
        /// records, while callers see System.Drawing.Color. Every Color property in this class uses
        /// the same pair of conversions shown here.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(8)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color ThreeDInsideHighlightColor
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDInsideHighlightColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // GetColorFromOleColor turns the stored value back into a Color. A value with the
                // high bit set is read as a system color index; otherwise the lowest byte is red,
                // the next green and the third blue.
                return GetColorFromOleColor(ocx.ThreeDInsideHighlightColor);
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDInsideHighlightColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // GetOleColorFromColor packs the color for the control and drops alpha. For
                // example, Color.FromArgb(255, 16, 32, 64) becomes 0x00402010, with red 0x10 in
                // the lowest byte and blue 0x40 in the third. A system color such as
                // SystemColors.Window becomes a system color reference instead of fixed RGB.
                ocx.ThreeDInsideHighlightColor = ((uint)(GetOleColorFromColor(value)));
            }
        }

        /// <summary>
        /// Same conversion pair as ThreeDInsideHighlightColor, under dispatch ID 9, read from and
        /// written to its own interface member.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(9)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color ThreeDInsideShadowColor
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDInsideShadowColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.ThreeDInsideShadowColor);
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDInsideShadowColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ThreeDInsideShadowColor = ((uint)(GetOleColorFromColor(value)));
            }
        }

        /// <summary>
        /// Int16 pass-through under dispatch ID 10. The C# type limits values to -32768 through
        /// 32767. An int computed elsewhere must be cast, and an unchecked cast wraps: (short)40000
        /// gives -25536, which the control then receives.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(10)]
        public virtual System.Int16 ThreeDInsideWidth
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDInsideWidth", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ThreeDInsideWidth;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDInsideWidth", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ThreeDInsideWidth = value;
            }
        }

        /// <summary>
        /// Dispatch ID 11, same enum type as ThreeDInsideStyle. The value reaches the control
        /// unchanged.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(11)]
        public virtual EditLib.ThreeDStylesConstants ThreeDOutsideStyle
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDOutsideStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ThreeDOutsideStyle;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDOutsideStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ThreeDOutsideStyle = value;
            }
        }

        /// <summary>
        /// Dispatch ID 12. A color read back from here has alpha 255 whatever alpha was assigned,
        /// because the OLE form stores none, so FromArgb(128, 16, 32, 64) returns as FromArgb(255,
        /// 16, 32, 64).
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(12)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color ThreeDOutsideHighlightColor
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDOutsideHighlightColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.ThreeDOutsideHighlightColor);
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDOutsideHighlightColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ThreeDOutsideHighlightColor = ((uint)(GetOleColorFromColor(value)));
            }
        }

        /// <summary>
        /// Dispatch ID 13. A system color assigned here is stored as a system color reference, so
        /// the getter gives back that system color rather than a fixed RGB copy of it.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(13)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color ThreeDOutsideShadowColor
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDOutsideShadowColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.ThreeDOutsideShadowColor);
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDOutsideShadowColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ThreeDOutsideShadowColor = ((uint)(GetOleColorFromColor(value)));
            }
        }

        /// <summary>
        /// Int16 pass-through under dispatch ID 14, with the same range limits and wrapping
        /// behavior as ThreeDInsideWidth.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(14)]
        public virtual System.Int16 ThreeDOutsideWidth
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDOutsideWidth", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ThreeDOutsideWidth;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDOutsideWidth", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ThreeDOutsideWidth = value;
            }
        }

        /// <summary>
        /// Int16 pass-through under dispatch ID 15. Its companion ThreeDFrameColor sits much
        /// further down under ID 77, and this wrapper does not tie the two together.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(15)]
        public virtual System.Int16 ThreeDFrameWidth
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDFrameWidth", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ThreeDFrameWidth;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDFrameWidth", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ThreeDFrameWidth = value;
            }
        }

        /// <summary>
        /// Enum pass-through of EditLib.BorderStyleConstants under dispatch ID 16. The type is the
        /// control's own enum, not System.Windows.Forms.BorderStyle, and no mapping between the two
        /// happens here.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(16)]
        public virtual EditLib.BorderStyleConstants BorderStyle
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BorderStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.BorderStyle;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BorderStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.BorderStyle = value;
            }
        }

        /// <summary>
        /// Dispatch ID 17, converted between Color and OLE color like the other color properties.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(17)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color BorderColor
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BorderColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.BorderColor);
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BorderColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.BorderColor = ((uint)(GetOleColorFromColor(value)));
            }
        }

        /// <summary>
        /// Int16 pass-through under dispatch ID 18, subject to the Int16 range described for
        /// ThreeDInsideWidth.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(18)]
        public virtual System.Int16 BorderWidth
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BorderWidth", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.BorderWidth;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BorderWidth", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.BorderWidth = value;
            }
        }

        /// <summary>
        /// Boolean pass-through under dispatch ID 19. ThreeDOnFocusInvert further down is a
        /// distinct member under ID 69 that reads a different interface property, and this wrapper
        /// does not link the two.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(19)]
        public virtual bool OnFocusInvert3D
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OnFocusInvert3D", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.OnFocusInvert3D;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OnFocusInvert3D", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.OnFocusInvert3D = value;
            }
        }

        /// <summary>
        /// Boolean pass-through under dispatch ID 20, forwarded without any local state.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(20)]
        public virtual bool OnFocusShadow
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OnFocusShadow", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.OnFocusShadow;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OnFocusShadow", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.OnFocusShadow = value;
            }
        }

        /// <summary>
        /// Dispatch ID 21. It uses the Color and OLE color conversions, so alpha is lost on the
        /// round trip.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(21)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color DropShadowColor
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DropShadowColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.DropShadowColor);
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DropShadowColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DropShadowColor = ((uint)(GetOleColorFromColor(value)));
            }
        }

        /// <summary>
        /// Int16 pass-through under dispatch ID 22.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(22)]
        public virtual System.Int16 DropShadowWidth
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DropShadowWidth", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.DropShadowWidth;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DropShadowWidth", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DropShadowWidth = value;
            }
        }

        /// <summary>
        /// Boolean pass-through under dispatch ID 23. This class adds no click handling of its own,
        /// so the setting only matters to the control.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(23)]
        public virtual bool AutoToggle
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AutoToggle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AutoToggle;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AutoToggle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AutoToggle = value;
            }
        }

        /// <summary>
        /// Enum pass-through of EditLib.BooleanStyleConstants under dispatch ID 24.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(24)]
        public virtual EditLib.BooleanStyleConstants BooleanStyle
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BooleanStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.BooleanStyle;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BooleanStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.BooleanStyle = value;
            }
        }

        /// <summary>
        /// String pass-through under dispatch ID 25. This one, and TextFalse, ToggleTrue, TextTrue,
        /// ToggleGrayed and TextGrayed, move strings unchanged in both directions; the wrapper
        /// neither trims nor validates them.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(25)]
        public virtual System.String ToggleFalse
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ToggleFalse", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ToggleFalse;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ToggleFalse", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ToggleFalse = value;
            }
        }

        /// <summary>
        /// String pass-through under dispatch ID 26.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(26)]
        public virtual System.String TextFalse
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TextFalse", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TextFalse;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TextFalse", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TextFalse = value;
            }
        }

        /// <summary>
        /// Dispatch ID 27. The value is an EditLib.BooleanPictureConstants enum, not an Image, so
        /// no picture conversion happens here, unlike the Picture properties below.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(27)]
        public virtual EditLib.BooleanPictureConstants BooleanPicture
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BooleanPicture", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.BooleanPicture;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BooleanPicture", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.BooleanPicture = value;
            }
        }

        /// <summary>
        /// Dispatch ID 28, typed with EditLib.AlignPicHConstants. Its vertical partner below uses a
        /// different enum type, AlignVConstants, so values of the two cannot be swapped without a
        /// cast.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(28)]
        public virtual EditLib.AlignPicHConstants AlignPictureH
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AlignPictureH", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AlignPictureH;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AlignPictureH", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AlignPictureH = value;
            }
        }

        /// <summary>
        /// Dispatch ID 29, typed with EditLib.AlignVConstants rather than the AlignTextVConstants
        /// used by AlignTextV.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(29)]
        public virtual EditLib.AlignVConstants AlignPictureV
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AlignPictureV", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AlignPictureV;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AlignPictureV", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AlignPictureV = value;
            }
        }

        /// <summary>
        /// Int32 pass-through under dispatch ID 30, forwarded as is, including zero and negative
        /// values.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(30)]
        public virtual System.Int32 GroupId
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("GroupId", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.GroupId;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("GroupId", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.GroupId = value;
            }
        }

        /// <summary>
        /// Int32 pass-through under dispatch ID 31.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(31)]
        public virtual System.Int32 GroupTag
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("GroupTag", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.GroupTag;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("GroupTag", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.GroupTag = value;
            }
        }

        /// <summary>
        /// Enum pass-through of EditLib.GroupSelectConstants under dispatch ID 32.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(32)]
        public virtual EditLib.GroupSelectConstants GroupSelect
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("GroupSelect", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.GroupSelect;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("GroupSelect", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.GroupSelect = value;
            }
        }

        /// <summary>
        /// Int16 pass-through under dispatch ID 33. This one and the three margin properties after
        /// it (IDs 34 to 36) are four independent members with no shared validation in this class.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(33)]
        public virtual System.Int16 MarginLeft
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MarginLeft", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.MarginLeft;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MarginLeft", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MarginLeft = value;
            }
        }

        /// <summary>
        /// Int16 pass-through under dispatch ID 34.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(34)]
        public virtual System.Int16 MarginTop
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MarginTop", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.MarginTop;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MarginTop", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MarginTop = value;
            }
        }

        /// <summary>
        /// Int16 pass-through under dispatch ID 35.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(35)]
        public virtual System.Int16 MarginRight
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MarginRight", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.MarginRight;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MarginRight", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MarginRight = value;
            }
        }

        /// <summary>
        /// Int16 pass-through under dispatch ID 36.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(36)]
        public virtual System.Int16 MarginBottom
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MarginBottom", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.MarginBottom;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MarginBottom", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MarginBottom = value;
            }
        }

        /// <summary>
        /// Boolean pass-through under dispatch ID 37.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(37)]
        public virtual bool MultiLine
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MultiLine", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.MultiLine;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MultiLine", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MultiLine = value;
            }
        }

        /// <summary>
        /// Enum pass-through of EditLib.AlignTextHConstants under dispatch ID 38.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(38)]
        public virtual EditLib.AlignTextHConstants AlignTextH
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AlignTextH", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AlignTextH;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AlignTextH", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AlignTextH = value;
            }
        }

        /// <summary>
        /// Enum pass-through of EditLib.AlignTextVConstants under dispatch ID 39.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(39)]
        public virtual EditLib.AlignTextVConstants AlignTextV
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AlignTextV", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AlignTextV;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AlignTextV", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AlignTextV = value;
            }
        }

        /// <summary>
        /// String pass-through under dispatch ID 40.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(40)]
        public virtual System.String ToggleTrue
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ToggleTrue", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ToggleTrue;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ToggleTrue", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ToggleTrue = value;
            }
        }

        /// <summary>
        /// String pass-through under dispatch ID 41.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(41)]
        public virtual System.String TextTrue
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TextTrue", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TextTrue;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TextTrue", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TextTrue = value;
            }
        }

        /// <summary>
        /// Dispatch ID 0 makes this the COM default member, and DefaultProperty on the class points
        /// the designer at the same property. Its type is the enum EditLib.ValueConstants rather
        /// than bool, so callers compare against that enum's constants. A cast from any integer
        /// also compiles and is passed on unchanged.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(0)]
        public virtual EditLib.ValueConstants Value
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Value", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Value;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Value", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Value = value;
            }
        }

        /// <summary>
        /// Enum pass-through of EditLib.BooleanModeConstants under dispatch ID 43.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(43)]
        public virtual EditLib.BooleanModeConstants BooleanMode
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BooleanMode", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.BooleanMode;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BooleanMode", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.BooleanMode = value;
            }
        }

        /// <summary>
        /// Enum pass-through of EditLib.ThreeDTextConstants under dispatch ID 44.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(44)]
        public virtual EditLib.ThreeDTextConstants ThreeDText
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDText", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ThreeDText;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDText", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ThreeDText = value;
            }
        }

        /// <summary>
        /// Color under dispatch ID 45, converted like the other color properties.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(45)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color ThreeDTextHighlightColor
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDTextHighlightColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.ThreeDTextHighlightColor);
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDTextHighlightColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ThreeDTextHighlightColor = ((uint)(GetOleColorFromColor(value)));
            }
        }

        /// <summary>
        /// Color under dispatch ID 46, converted like the other color properties.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(46)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color ThreeDTextShadowColor
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDTextShadowColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.ThreeDTextShadowColor);
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDTextShadowColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ThreeDTextShadowColor = ((uint)(GetOleColorFromColor(value)));
            }
        }

        /// <summary>
        /// Int16 pass-through under dispatch ID 47.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(47)]
        public virtual System.Int16 ThreeDTextOffset
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDTextOffset", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ThreeDTextOffset;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDTextOffset", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ThreeDTextOffset = value;
            }
        }

        /// <summary>
        /// Boolean pass-through under dispatch ID 48. This wrapper neither reads nor sets it around
        /// its own calls, so any batching of updates is up to the caller.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(48)]
        public virtual bool Redraw
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Redraw", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Redraw;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Redraw", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Redraw = value;
            }
        }

        /// <summary>
        /// Read-only string under dispatch ID 49. There is no setter, so assigning it does not
        /// compile.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(49)]
        public virtual System.String About
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("About", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.About;
            }
        }

        /// <summary>
        /// Color under dispatch ID 50, converted like the other color properties.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(50)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color BorderGrayAreaColor
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BorderGrayAreaColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.BorderGrayAreaColor);
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BorderGrayAreaColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.BorderGrayAreaColor = ((uint)(GetOleColorFromColor(value)));
            }
        }

        /// <summary>
        /// Int32 pass-through under dispatch ID 51, independent of GroupId and GroupTag as far as
        /// this class is concerned.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(51)]
        public virtual System.Int32 GroupValue
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("GroupValue", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.GroupValue;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("GroupValue", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.GroupValue = value;
            }
        }

        /// <summary>
        /// String pass-through under dispatch ID 52.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(52)]
        public virtual System.String ToggleGrayed
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ToggleGrayed", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ToggleGrayed;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ToggleGrayed", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ToggleGrayed = value;
            }
        }

        /// <summary>
        /// String pass-through under dispatch ID 53.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(53)]
        public virtual System.String TextGrayed
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TextGrayed", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TextGrayed;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TextGrayed", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TextGrayed = value;
            }
        }

        /// <summary>
        /// The picture properties from here through PictureGrayedDown (IDs 54 to 62) all convert
        /// like MouseIcon, each reading and writing its own interface member.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(54)]
        [ComAliasName("stdole.IPictureDisp")]
        public virtual System.Drawing.Image PictureTrue
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PictureTrue", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetPictureFromIPicture((object)(ocx.PictureTrue));
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PictureTrue", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PictureTrue = ((stdole.IPictureDisp)(AxHost.GetIPictureFromPicture(value)));
            }
        }

        /// <summary>
        /// Picture pass-through under dispatch ID 55.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(55)]
        [ComAliasName("stdole.IPictureDisp")]
        public virtual System.Drawing.Image PictureFalse
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PictureFalse", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetPictureFromIPicture((object)(ocx.PictureFalse));
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PictureFalse", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PictureFalse = ((stdole.IPictureDisp)(AxHost.GetIPictureFromPicture(value)));
            }
        }

        /// <summary>
        /// Picture pass-through under dispatch ID 56.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(56)]
        [ComAliasName("stdole.IPictureDisp")]
        public virtual System.Drawing.Image PictureGrayed
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PictureGrayed", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetPictureFromIPicture((object)(ocx.PictureGrayed));
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PictureGrayed", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PictureGrayed = ((stdole.IPictureDisp)(AxHost.GetIPictureFromPicture(value)));
            }
        }

        /// <summary>
        /// Picture pass-through under dispatch ID 57.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(57)]
        [ComAliasName("stdole.IPictureDisp")]
        public virtual System.Drawing.Image PictureTrueDisabled
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PictureTrueDisabled", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetPictureFromIPicture((object)(ocx.PictureTrueDisabled));
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PictureTrueDisabled", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PictureTrueDisabled = ((stdole.IPictureDisp)(AxHost.GetIPictureFromPicture(value)));
            }
        }

        /// <summary>
        /// Picture pass-through under dispatch ID 58.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(58)]
        [ComAliasName("stdole.IPictureDisp")]
        public virtual System.Drawing.Image PictureFalseDisabled
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PictureFalseDisabled", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetPictureFromIPicture((object)(ocx.PictureFalseDisabled));
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PictureFalseDisabled", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PictureFalseDisabled = ((stdole.IPictureDisp)(AxHost.GetIPictureFromPicture(value)));
            }
        }

        /// <summary>
        /// Picture pass-through under dispatch ID 59.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(59)]
        [ComAliasName("stdole.IPictureDisp")]
        public virtual System.Drawing.Image PictureGrayedDisabled
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PictureGrayedDisabled", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetPictureFromIPicture((object)(ocx.PictureGrayedDisabled));
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PictureGrayedDisabled", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PictureGrayedDisabled = ((stdole.IPictureDisp)(AxHost.GetIPictureFromPicture(value)));
            }
        }

        /// <summary>
        /// Picture pass-through under dispatch ID 60.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(60)]
        [ComAliasName("stdole.IPictureDisp")]
        public virtual System.Drawing.Image PictureTrueDown
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PictureTrueDown", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetPictureFromIPicture((object)(ocx.PictureTrueDown));
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PictureTrueDown", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PictureTrueDown = ((stdole.IPictureDisp)(AxHost.GetIPictureFromPicture(value)));
            }
        }

        /// <summary>
        /// Picture pass-through under dispatch ID 61.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(61)]
        [ComAliasName("stdole.IPictureDisp")]
        public virtual System.Drawing.Image PictureFalseDown
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PictureFalseDown", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetPictureFromIPicture((object)(ocx.PictureFalseDown));
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PictureFalseDown", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PictureFalseDown = ((stdole.IPictureDisp)(AxHost.GetIPictureFromPicture(value)));
            }
        }

        /// <summary>
        /// Picture pass-through under dispatch ID 62, the last of the IPictureDisp-based properties
        /// in this class.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(62)]
        [ComAliasName("stdole.IPictureDisp")]
        public virtual System.Drawing.Image PictureGrayedDown
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PictureGrayedDown", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetPictureFromIPicture((object)(ocx.PictureGrayedDown));
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PictureGrayedDown", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PictureGrayedDown = ((stdole.IPictureDisp)(AxHost.GetIPictureFromPicture(value)));
            }
        }

        /// <summary>
        /// Boolean pass-through under dispatch ID 63.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(63)]
        public virtual bool AllowMnemonic
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AllowMnemonic", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AllowMnemonic;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AllowMnemonic", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AllowMnemonic = value;
            }
        }

        /// <summary>
        /// Exposes the control's BackColor under dispatch ID 66. Control already defines BackColor,
        /// ForeColor and Text, so these pass-throughs carry a Ctl prefix. The inherited
        /// Control.BackColor is a separate property that this getter does not consult.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(66)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color CtlBackColor
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlBackColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Reads the interface's BackColor, not the inherited Control.BackColor, and
                // converts it like the other color properties.
                return GetColorFromOleColor(ocx.BackColor);
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlBackColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.BackColor = ((uint)(GetOleColorFromColor(value)));
            }
        }

        /// <summary>
        /// Exposes the control's ForeColor under dispatch ID 67. Setting it leaves the inherited
        /// Control.ForeColor unchanged.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(67)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color CtlForeColor
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlForeColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.ForeColor);
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlForeColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ForeColor = ((uint)(GetOleColorFromColor(value)));
            }
        }

        /// <summary>
        /// Exposes the control's Text under dispatch ID 68. Control.Text is a separate property,
        /// and this wrapper does not copy values between them.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(68)]
        public virtual System.String CtlText
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlText", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Text;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlText", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Text = value;
            }
        }

        /// <summary>
        /// Boolean pass-through under dispatch ID 69, distinct from OnFocusInvert3D.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(69)]
        public virtual bool ThreeDOnFocusInvert
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDOnFocusInvert", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ThreeDOnFocusInvert;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDOnFocusInvert", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ThreeDOnFocusInvert = value;
            }
        }

        /// <summary>
        /// String pass-through under dispatch ID 71. It is the only property here marked
        /// Bindable(BindableSupport.Default) instead of Bindable(true), so it is not flagged as
        /// bindable to data-binding tools.
        /// </summary>
        [Bindable(BindableSupport.Default)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(71)]
        public virtual System.String fpBoundVal
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("fpBoundVal", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.fpBoundVal;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("fpBoundVal", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.fpBoundVal = value;
            }
        }

        /// <summary>
        /// Enum pass-through of EditLib.AppearanceConstants under dispatch ID 73. No Windows Forms
        /// appearance setting is involved.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(73)]
        public virtual EditLib.AppearanceConstants Appearance
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Appearance", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Appearance;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Appearance", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Appearance = value;
            }
        }

        /// <summary>
        /// Enum pass-through of EditLib.BorderDropShadowConstants under dispatch ID 74.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(74)]
        public virtual EditLib.BorderDropShadowConstants BorderDropShadow
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BorderDropShadow", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.BorderDropShadow;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BorderDropShadow", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.BorderDropShadow = value;
            }
        }

        /// <summary>
        /// Color under dispatch ID 75, converted like the other color properties.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(75)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color BorderDropShadowColor
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BorderDropShadowColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.BorderDropShadowColor);
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BorderDropShadowColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.BorderDropShadowColor = ((uint)(GetOleColorFromColor(value)));
            }
        }

        /// <summary>
        /// Int16 pass-through under dispatch ID 76.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(76)]
        public virtual System.Int16 BorderDropShadowWidth
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BorderDropShadowWidth", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.BorderDropShadowWidth;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BorderDropShadowWidth", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.BorderDropShadowWidth = value;
            }
        }

        /// <summary>
        /// Color under dispatch ID 77, converted like the other color properties.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(77)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color ThreeDFrameColor
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDFrameColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.ThreeDFrameColor);
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDFrameColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ThreeDFrameColor = ((uint)(GetOleColorFromColor(value)));
            }
        }

        /// <summary>
        /// Enum pass-through of EditLib.BooleanDataTypes under dispatch ID 78.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(78)]
        public virtual EditLib.BooleanDataTypes BooleanDataType
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BooleanDataType", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.BooleanDataType;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BooleanDataType", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.BooleanDataType = value;
            }
        }


        /// <summary>
        /// Dispatch IDs 100 to 105 expose single font attributes straight from the control. They
        /// are separate from the Font property above: setting FontBold here does not update
        /// base.Font, so the Font getter's fallback branch can still report the older font.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(100)]
        public virtual System.String FontName
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontName", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.FontName;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontName", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.FontName = value;
            }
        }

        /// <summary>
        /// Boolean pass-through under dispatch ID 101.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(101)]
        public virtual System.Boolean FontBold
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontBold", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.FontBold;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontBold", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.FontBold = value;
            }
        }

        /// <summary>
        /// Boolean pass-through under dispatch ID 102.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(102)]
        public virtual System.Boolean FontItalic
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontItalic", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.FontItalic;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontItalic", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.FontItalic = value;
            }
        }

        /// <summary>
        /// Boolean pass-through under dispatch ID 103.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(103)]
        public virtual System.Boolean FontStrikethru
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontStrikethru", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.FontStrikethru;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontStrikethru", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.FontStrikethru = value;
            }
        }

        /// <summary>
        /// Boolean pass-through under dispatch ID 104.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(104)]
        public virtual System.Boolean FontUnderline
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontUnderline", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.FontUnderline;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontUnderline", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.FontUnderline = value;
            }
        }

        /// <summary>
        /// Single pass-through under dispatch ID 105, so a size such as 10.5 passes through this
        /// wrapper without rounding.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(105)]
        public virtual System.Single FontSize
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontSize", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.FontSize;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontSize", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.FontSize = value;
            }
        }

        /// <summary>
        /// Enum pass-through of EditLib.OLEBoolDropModeConstants. It is declared after the font
        /// properties yet carries ID 79, because COM callers find members by dispatch ID, not by
        /// their order in this file.
        /// </summary>
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(79)]
        public virtual EditLib.OLEBoolDropModeConstants OLEDropMode
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OLEDropMode", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.OLEDropMode;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OLEDropMode", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.OLEDropMode = value;
            }
        }

        /// <summary>
        /// Each event here is null until a handler subscribes, and it is raised only by its
        /// matching RaiseOn method further down, which checks for that.
        /// </summary>
        public event _DfpBoolean_OLEStartDragEventHandler OLEStartDrag;
        public event _DfpBoolean_OLESetDataEventHandler OLESetData;
        public event _DfpBoolean_OLEGiveFeedbackEventHandler OLEGiveFeedback;
        public event _DfpBoolean_OLEDragOverEventHandler OLEDragOver;
        public event _DfpBoolean_OLEDragDropEventHandler OLEDragDrop;
        public event _DfpBoolean_OLECompleteDragEventHandler OLECompleteDrag;
        /// <summary>
        /// Control already declares MouseUp, MouseMove, MouseDown, KeyUp, KeyPress, KeyDown and
        /// Click. The Event suffix keeps these apart, so subscribing to MouseUp gets the Windows
        /// Forms event and not this one.
        /// </summary>
        public event _DfpBoolean_MouseUpEventHandler MouseUpEvent;
        public event _DfpBoolean_MouseMoveEventHandler MouseMoveEvent;
        public event _DfpBoolean_MouseDownEventHandler MouseDownEvent;
        public event _DfpBoolean_KeyUpEventHandler KeyUpEvent;
        public event _DfpBoolean_KeyPressEventHandler KeyPressEvent;
        public event _DfpBoolean_KeyDownEventHandler KeyDownEvent;
        public event _DfpBoolean_UserErrorEventHandler UserError;
        /// <summary>
        /// The double-click event on Control is named DoubleClick, so this name stays distinct
        /// without a suffix.
        /// </summary>
        public event _DfpBoolean_DblClickEventHandler DblClick;
        public event _DfpBoolean_ClickEventHandler ClickEvent;
        /// <summary>
        /// DefaultEvent on the class names this event, so the designer's default handler attaches
        /// here.
        /// </summary>
        public event _DfpBoolean_AdvanceEventHandler Advance;

        /// <summary>
        /// Unlike the others, this uses plain System.EventHandler, so handlers receive EventArgs
        /// with no control-specific data.
        /// </summary>
        public event System.EventHandler Change;

        /// <summary>
        /// Asks the control to begin an OLE drag after the usual null guard. Any notifications the
        /// control sends in response can reach this class only through the sink connected in
        /// CreateSink.
        /// </summary>
        public virtual void OLEDrag()
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("OLEDrag", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.OLEDrag();
        }

        /// <summary>
        /// Also reached through the delegate registered in the constructor. It throws
        /// InvalidActiveXStateException if invoked before ocx is attached.
        /// </summary>
        public virtual void AboutBox()
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AboutBox();
        }

        /// <summary>
        /// AxHost calls this override to connect events. The multicaster must exist before the
        /// cookie, since the cookie registers it as the sink for the _DfpBoolean interface on ocx.
        /// Any exception is swallowed, and the control stays usable, but then none of its
        /// notifications reach the events above.
        /// </summary>
        protected override void CreateSink()
        {
            try
            {
                eventMulticaster = new AxfpBooleanEventMulticaster(this);
                cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(EditLib._DfpBoolean));
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// AxHost calls this to undo CreateSink. If cookie is null because CreateSink failed or
        /// never ran, the resulting exception is caught, so teardown never throws from here.
        /// </summary>
        protected override void DetachSink()
        {
            try
            {
                cookie.Disconnect();
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// AxHost calls this once the COM object exists. The cast asks the object for
        /// EditLib.IfpBoolean. If that fails, the exception is swallowed and ocx stays null, so
        /// every guarded member then throws InvalidActiveXStateException while Enabled and Font
        /// keep serving base values.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                ocx = ((EditLib.IfpBoolean)(GetOcx()));
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// Forwards a drag-start notification to subscribers and returns at once when there are
        /// none. Handlers run in subscription order with the same sender and argument object. If
        /// one throws, later handlers are skipped and the exception propagates to the caller.
        /// </summary>
        internal void RaiseOnOLEStartDrag(object sender, _DfpBoolean_OLEStartDragEvent e)
        {
            if ((this.OLEStartDrag == null))
            {
                return;
            }
            this.OLEStartDrag(sender, e);
        }

        /// <summary>
        /// Same null check and forwarding as RaiseOnOLEStartDrag, for the set-data notification.
        /// </summary>
        internal void RaiseOnOLESetData(object sender, _DfpBoolean_OLESetDataEvent e)
        {
            if ((this.OLESetData == null))
            {
                return;
            }
            this.OLESetData(sender, e);
        }

        /// <summary>
        /// Forwards the give-feedback notification and is a no-op with no subscribers.
        /// </summary>
        internal void RaiseOnOLEGiveFeedback(object sender, _DfpBoolean_OLEGiveFeedbackEvent e)
        {
            if ((this.OLEGiveFeedback == null))
            {
                return;
            }
            this.OLEGiveFeedback(sender, e);
        }

        /// <summary>
        /// Forwards the drag-over notification. Without subscribers the argument object is left
        /// untouched.
        /// </summary>
        internal void RaiseOnOLEDragOver(object sender, _DfpBoolean_OLEDragOverEvent e)
        {
            if ((this.OLEDragOver == null))
            {
                return;
            }
            this.OLEDragOver(sender, e);
        }

        /// <summary>
        /// Forwards the drop notification to OLEDragDrop handlers in subscription order.
        /// </summary>
        internal void RaiseOnOLEDragDrop(object sender, _DfpBoolean_OLEDragDropEvent e)
        {
            if ((this.OLEDragDrop == null))
            {
                return;
            }
            this.OLEDragDrop(sender, e);
        }

        /// <summary>
        /// Forwards the drag-completion notification and is a no-op with no subscribers.
        /// </summary>
        internal void RaiseOnOLECompleteDrag(object sender, _DfpBoolean_OLECompleteDragEvent e)
        {
            if ((this.OLECompleteDrag == null))
            {
                return;
            }
            this.OLECompleteDrag(sender, e);
        }

        /// <summary>
        /// Raises MouseUpEvent, not Control.MouseUp, so Windows Forms MouseUp handlers are not
        /// called from here.
        /// </summary>
        internal void RaiseOnMouseUpEvent(object sender, _DfpBoolean_MouseUpEvent e)
        {
            if ((this.MouseUpEvent == null))
            {
                return;
            }
            this.MouseUpEvent(sender, e);
        }

        /// <summary>
        /// Raises MouseMoveEvent only, and returns without work when nothing is subscribed.
        /// </summary>
        internal void RaiseOnMouseMoveEvent(object sender, _DfpBoolean_MouseMoveEvent e)
        {
            if ((this.MouseMoveEvent == null))
            {
                return;
            }
            this.MouseMoveEvent(sender, e);
        }

        /// <summary>
        /// Raises MouseDownEvent, leaving Control.MouseDown untouched.
        /// </summary>
        internal void RaiseOnMouseDownEvent(object sender, _DfpBoolean_MouseDownEvent e)
        {
            if ((this.MouseDownEvent == null))
            {
                return;
            }
            this.MouseDownEvent(sender, e);
        }

        /// <summary>
        /// Raises KeyUpEvent, leaving Control.KeyUp handlers out.
        /// </summary>
        internal void RaiseOnKeyUpEvent(object sender, _DfpBoolean_KeyUpEvent e)
        {
            if ((this.KeyUpEvent == null))
            {
                return;
            }
            this.KeyUpEvent(sender, e);
        }

        /// <summary>
        /// Raises KeyPressEvent with the control-specific argument type rather than
        /// KeyPressEventArgs.
        /// </summary>
        internal void RaiseOnKeyPressEvent(object sender, _DfpBoolean_KeyPressEvent e)
        {
            if ((this.KeyPressEvent == null))
            {
                return;
            }
            this.KeyPressEvent(sender, e);
        }

        /// <summary>
        /// Raises KeyDownEvent, separate from Control.KeyDown.
        /// </summary>
        internal void RaiseOnKeyDownEvent(object sender, _DfpBoolean_KeyDownEvent e)
        {
            if ((this.KeyDownEvent == null))
            {
                return;
            }
            this.KeyDownEvent(sender, e);
        }

        /// <summary>
        /// Forwards the control's user-error notification to UserError handlers and is a no-op with
        /// none.
        /// </summary>
        internal void RaiseOnUserError(object sender, _DfpBoolean_UserErrorEvent e)
        {
            if ((this.UserError == null))
            {
                return;
            }
            this.UserError(sender, e);
        }

        /// <summary>
        /// Raises DblClick, the control's own double-click event, not Control.DoubleClick.
        /// </summary>
        internal void RaiseOnDblClick(object sender, _DfpBoolean_DblClickEvent e)
        {
            if ((this.DblClick == null))
            {
                return;
            }
            this.DblClick(sender, e);
        }

        /// <summary>
        /// Raises ClickEvent, separate from the inherited Control.Click.
        /// </summary>
        internal void RaiseOnClickEvent(object sender, _DfpBoolean_ClickEvent e)
        {
            if ((this.ClickEvent == null))
            {
                return;
            }
            this.ClickEvent(sender, e);
        }

        /// <summary>
        /// Raises Advance, the class's default event, passing sender and argument through
        /// unchanged.
        /// </summary>
        internal void RaiseOnAdvance(object sender, _DfpBoolean_AdvanceEvent e)
        {
            if ((this.Advance == null))
            {
                return;
            }
            this.Advance(sender, e);
        }

        /// <summary>
        /// Raises Change with plain EventArgs. It returns early when no handler is attached, and
        /// otherwise a throwing handler stops the rest.
        /// </summary>
        internal void RaiseOnChange(object sender, EventArgs e)
        {
            if ((this.Change == null))
            {
                return;
            }
            this.Change(sender, e);
        }
    }
}
