/*
 * Hosts a COM edit control in Windows Forms by deriving from AxHost and passing property reads and
 * writes, method calls and events between .NET callers and the control. AttachInterfaces stores
 * the control's IfpMask pointer in ocx. Enabled, Text and Font fall back to the inherited Control
 * values when that pointer is missing or PropsValid() is false. Every other property and public
 * method throws InvalidActiveXStateException while ocx is null. CreateSink connects a multicaster,
 * built around this wrapper, to the control's _DfpMask event interface, and DetachSink ends that
 * connection. The internal RaiseOn methods pass each event to the delegates kept by the
 * synchronized add and remove accessors.
 */
namespace AxEditLib
{
	using System;
	using System.ComponentModel;
	using System.Drawing;
	using System.Windows.Forms;
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;

	/// <summary>
	/// AxHost.Clsid names the COM class with the same id string the constructor passes to the
	/// AxHost base. DefaultProperty makes designers select Text first in the property grid.
	/// DefaultEvent makes a double-click on the designer surface generate an Advance handler.
	/// DesignTimeVisible(true) keeps the control shown on design surfaces and in the toolbox.
	/// </summary>
	[   
		 AxHost.Clsid("{9c40f053-0d27-11d2-8810-0000c0e5948c}"), 
         DefaultProperty("Text"), 
         DefaultEvent("Advance"), 
         DesignTimeVisible(true)
	]
	public class AxfpMask : AxHost
	{
		/// <summary>
		/// Interface pointer to the hosted control, assigned only in AttachInterfaces. It stays
		/// null until AxHost has created the control, and it also stays null if that cast fails.
		/// Each forwarding member tests it before use, so reading or writing a property on an
		/// uncreated control fails with InvalidActiveXStateException rather than a
		/// NullReferenceException.
		/// </summary>
		private EditLib.IfpMask ocx;
		/// <summary>
		/// Sink object handed to the connection point in CreateSink. It is built with a reference
		/// to this wrapper, and keeping it in a field holds it for as long as the connection lasts.
		/// </summary>
		private AxfpMaskEventMulticaster _eventMulticaster;
		/// <summary>
		/// Connection handle returned when the sink is attached. DetachSink needs it to call
		/// Disconnect. It is null before CreateSink succeeds.
		/// </summary>
		private AxHost.ConnectionPointCookie _cookie;
		/// <summary>
		/// Backing multicast delegates for the public events declared further down, one field per
		/// event. Each field is null until a handler is added and goes back to null once the last
		/// handler is removed. The matching RaiseOn method tests for null before invoking, so an
		/// event with no subscribers costs only that check.
		/// </summary>
		private _DfpMask_OLEStartDragEventHandler oleStartDragHandler;
		private _DfpMask_OLESetDataEventHandler oleSetDataHandler;
		private _DfpMask_OLEGiveFeedbackEventHandler oleGiveFeedbackHandler;
		private _DfpMask_OLEDragOverEventHandler oleDragOverHandler;
		private _DfpMask_OLEDragDropEventHandler oleDragDropHandler;
		private _DfpMask_OLECompleteDragEventHandler oleCompleteDragHandler;
		private _DfpMask_MouseUpEventHandler mouseUpHandler;
		private _DfpMask_MouseMoveEventHandler mouseMoveHandler;
		private _DfpMask_MouseDownEventHandler mouseDownHandler;
		private _DfpMask_KeyUpEventHandler keyUpHandler;
		private _DfpMask_KeyPressEventHandler keyPressHandler;
		private _DfpMask_KeyDownEventHandler keyDownHandler;
		private _DfpMask_UserErrorEventHandler userErrorHandler;
		private _DfpMask_InvalidDataEventHandler invalidDataHandler;
		private _DfpMask_DblClickEventHandler dblClickHandler;
		private _DfpMask_ClickEventHandler clickHandler;
		private _DfpMask_ChangeModeEventHandler changeModeHandler;
		private _DfpMask_ButtonHitEventHandler buttonHitHandler;
		private _DfpMask_AdvanceEventHandler advanceHandler;
		/// <summary>
		/// Unlike the fields above it, this one uses the plain EventHandler type, so Change
		/// subscribers receive an EventArgs and not a control-specific argument class.
		/// </summary>
		private EventHandler changeHandler;

		/// <summary>
		/// Passing the class id string to the AxHost base constructor is what lets AxHost create
		/// the COM instance later. No COM object exists yet when this constructor returns, so ocx
		/// is still null and most members would throw at this point.
		/// </summary>
		public AxfpMask() : base("9c40f053-0d27-11d2-8810-0000c0e5948c")
		{
			// Registers AboutBox with AxHost so the host's about action calls into the control.
			// AboutBox itself throws if ocx is still null when that action runs.
			SetAboutBoxDelegate(new AboutBoxDelegate(this.AboutBox));
		}

        /// <summary>
        /// Overrides Control.Enabled so the control's own state is reported once it exists.
        /// DesignerSerializationVisibility.Hidden stops the designer from writing an assignment for
        /// it into generated code.
        /// </summary>
        [BrowsableAttribute(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [DispId(((int)(-514)))]
        [Bindable(true)]
        public override bool Enabled
        {
            get
            {
                // PropsValid() is the AxHost check that the control's properties can be read now.
                // Before that point, or while ocx is null, the value stored on the Control base is
                // returned instead.
                if ((ocx != null) && PropsValid())
                {
                    return ocx.Enabled;
                } return base.Enabled;
            }
            set
            {
                // The base value is written first and on every call, so it keeps the last value
                // even while ocx is null. If the control throws on the forwarded write, the base
                // has already changed.
                base.Enabled = value;
                // With no control yet, the setter only records the value on the base and returns
                // without an exception, unlike the plain forwarding properties further down.
                if (ocx != null)
                {
                    ocx.Enabled = value;
                }
            }
        }

        /// <summary>
        /// DispId 0 marks this as the control's default dispatch member. Like Enabled, it overrides
        /// a Control property and shares the same fallback and write-through logic.
        /// </summary>
        [DispId(((int)(0)))]
        [BrowsableAttribute(true)]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public override string Text
        {
            get
            {
                // When the control is not ready, reading Text gives base.Text. That is the last
                // value assigned through this setter, or the Control default if none was assigned.
                if ((ocx != null) && PropsValid())
                {
                    return ocx.Text;
                } return base.Text;
            }
            set
            {
                // Storing into base.Text first goes through Control's own Text handling. The
                // control then receives the same string, null included, without any check here.
                base.Text = value;
                if (ocx != null)
                {
                    ocx.Text = value;
                }
            }
        }

        /// <summary>
        /// The control works with an OLE font, named by ComAliasName as stdole.IFontDisp. The
        /// accessors below convert between that font and System.Drawing.Font in each direction.
        /// </summary>
        [DispId(((int)(-512)))]
        [BrowsableAttribute(true)]
        [ComAliasName("stdole.IFontDisp")]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public override System.Drawing.Font Font
        {
            get
            {
                if ((ocx != null) && PropsValid())
                {
                    // GetFontFromIFont builds a System.Drawing.Font from the control's font
                    // object. The result is a new managed Font and not the control's own font, so
                    // changing the control's font afterwards does not alter a Font object already
                    // read.
                    return ((System.Drawing.Font)(AxHost.GetFontFromIFont(ocx.Font)));
                } return base.Font;
            }
            set
            {
                // As with Enabled and Text, the managed font is kept on the base before the
                // control gets a converted copy. This gives the getter's fallback a value when ocx
                // is null.
                base.Font = value;
                if (ocx != null)
                {
                    // GetIFontFromFont wraps the managed font in an OLE font object, and the cast
                    // narrows it to the IFontDisp type that the control's Font property expects.
                    ocx.Font = ((stdole.IFontDisp)(AxHost.GetIFontFromFont(value)));
                }
            }
        }

        /// <summary>
        /// MouseIcon, like every property after it up to the events, has no fallback value. It
        /// throws InvalidActiveXStateException, naming the property and the kind of access,
        /// whenever ocx is null.
        /// </summary>
        [DispId(((int)(-522)))]
        [ComAliasName("stdole.IPictureDisp")]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual Image MouseIcon
        {
            get
            {
                if (ocx == null)
                {
                    // The exception records the property name and PropertyGet, so a failure report
                    // shows which accessor ran too early.
                    throw new AxHost.InvalidActiveXStateException("MouseIcon", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // GetPictureFromIPicture turns the control's OLE picture into a managed Image, and
                // the result is cast to Image for callers.
                return ((Image)(AxHost.GetPictureFromIPicture(ocx.MouseIcon)));
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("MouseIcon", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The setter converts the other way with GetIPictureFromPicture and casts the
                // result to stdole.IPictureDisp, the type given in ComAliasName.
                ocx.MouseIcon = ((stdole.IPictureDisp)(AxHost.GetIPictureFromPicture(value)));
            }
        }

        /// <summary>
        /// Reads and writes an EditLib enum value without converting it. C# accepts any integer
        /// cast to an enum, so a value that is not a defined MousePointerConstants member still
        /// reaches the control unchecked.
        /// </summary>
        [DispId(((int)(-521)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual EditLib.MousePointerConstants MousePointer
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("MousePointer", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.MousePointer;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("MousePointer", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MousePointer = value;
            }
        }

        /// <summary>
        /// Read-only, with no setter, so an assignment to hWnd does not compile. Browsable(false)
        /// hides it from the property grid. The value is whatever int the control reports, and it
        /// is separate from the inherited Control.Handle.
        /// </summary>
        [DispId(((int)(-515)))]
        [ComAliasName("System.Int32")]
        [BrowsableAttribute(false)]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int hWnd
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("hWnd", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.hWnd;
            }
        }

        /// <summary>
        /// Control.TabStop is not virtual, so this property hides it instead of overriding it. Code
        /// that holds the wrapper through a Control reference reads Control.TabStop and never
        /// reaches the control's value.
        /// </summary>
        [DispId(((int)(-516)))]
        [BrowsableAttribute(true)]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool TabStop
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("TabStop", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TabStop;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("TabStop", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TabStop = value;
            }
        }

        /// <summary>
        /// Exposes the control's BackColor under its own name, so the inherited Control.BackColor
        /// member is left as it is. ComAliasName records that the COM side uses an unsigned 32-bit
        /// OLE color.
        /// </summary>
        [DispId(((int)(7)))]
        [ComAliasName("System.UInt32")]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Color CtlBackColor
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("CtlBackColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // GetColorFromOleColor decodes the uint into a Color. An OLE color keeps red in
                // the low byte, so 0x000000FF reads back as pure red.
                return AxHost.GetColorFromOleColor(ocx.BackColor);
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("CtlBackColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // GetOleColorFromColor encodes the Color as an OLE color. Color.FromArgb(255, 0,
                // 0) becomes 0x000000FF, and the alpha channel is not carried, so a
                // half-transparent color arrives at the control fully opaque.
                ocx.BackColor = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// Mirrors CtlBackColor for the control's ForeColor, using the same OLE color conversion in
        /// both directions and leaving the inherited Control.ForeColor untouched.
        /// </summary>
        [DispId(((int)(8)))]
        [ComAliasName("System.UInt32")]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Color CtlForeColor
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("CtlForeColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(ocx.ForeColor);
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("CtlForeColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ForeColor = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// From here on, each property is a thin forwarder: check ocx, then read or write the
        /// same-named member of IfpMask. This one carries a ThreeDStylesConstants value unchanged.
        /// For example, (EditLib.ThreeDStylesConstants)99 would be passed on as 99.
        /// </summary>
        [DispId(((int)(9)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual EditLib.ThreeDStylesConstants ThreeDInsideStyle
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDInsideStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ThreeDInsideStyle;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDInsideStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ThreeDInsideStyle = value;
            }
        }

        /// <summary>
        /// Color properties like this convert through OLE colors. A system color such as
        /// SystemColors.Control is sent as an OLE system-color value, not as a fixed RGB triple, so
        /// the control can follow later system color changes.
        /// </summary>
        [DispId(((int)(10)))]
        [ComAliasName("System.UInt32")]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Color ThreeDInsideHighlightColor
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDInsideHighlightColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(ocx.ThreeDInsideHighlightColor);
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDInsideHighlightColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ThreeDInsideHighlightColor = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// Same OLE color conversion as the highlight color above, against its own dispatch id, 11.
        /// The two are independent values on the control.
        /// </summary>
        [DispId(((int)(11)))]
        [ComAliasName("System.UInt32")]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Color ThreeDInsideShadowColor
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDInsideShadowColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(ocx.ThreeDInsideShadowColor);
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDInsideShadowColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ThreeDInsideShadowColor = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// A short on both sides, so the value is a 16-bit integer. Arithmetic such as a + b yields
        /// int in C# and needs an explicit (short) cast before it can be assigned here.
        /// </summary>
        [DispId(((int)(12)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short ThreeDInsideWidth
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDInsideWidth", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ThreeDInsideWidth;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDInsideWidth", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ThreeDInsideWidth = value;
            }
        }

        /// <summary>
        /// Shares the ThreeDStylesConstants type with ThreeDInsideStyle but maps to a different
        /// dispatch id, 13 instead of 9. Swapping the two properties compiles without complaint.
        /// </summary>
        [DispId(((int)(13)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual EditLib.ThreeDStylesConstants ThreeDOutsideStyle
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDOutsideStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ThreeDOutsideStyle;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDOutsideStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ThreeDOutsideStyle = value;
            }
        }

        /// <summary>
        /// Outside highlight color, converted through GetColorFromOleColor and GetOleColorFromColor
        /// like the inside one. Only the property on the control differs.
        /// </summary>
        [DispId(((int)(14)))]
        [ComAliasName("System.UInt32")]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Color ThreeDOutsideHighlightColor
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDOutsideHighlightColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(ocx.ThreeDOutsideHighlightColor);
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDOutsideHighlightColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ThreeDOutsideHighlightColor = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// Outside shadow color. The same loss of alpha applies on write: a Color with alpha 0
        /// still arrives at the control as its opaque RGB value.
        /// </summary>
        [DispId(((int)(15)))]
        [ComAliasName("System.UInt32")]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Color ThreeDOutsideShadowColor
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDOutsideShadowColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(ocx.ThreeDOutsideShadowColor);
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDOutsideShadowColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ThreeDOutsideShadowColor = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// 16-bit width forwarded without a range check in the wrapper, so negative numbers pass
        /// through to the control as given.
        /// </summary>
        [DispId(((int)(16)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short ThreeDOutsideWidth
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDOutsideWidth", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ThreeDOutsideWidth;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDOutsideWidth", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ThreeDOutsideWidth = value;
            }
        }

        /// <summary>
        /// An unchecked cast wraps out-of-range numbers before they reach this setter. For example,
        /// (short)40000 is 40000 − 65536 = −25536, and that negative value is what the control
        /// receives.
        /// </summary>
        [DispId(((int)(17)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short ThreeDFrameWidth
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDFrameWidth", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ThreeDFrameWidth;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDFrameWidth", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ThreeDFrameWidth = value;
            }
        }

        /// <summary>
        /// Control has no BorderStyle member, so this is new rather than hiding anything. It
        /// forwards a BorderStyleConstants value unchanged.
        /// </summary>
        [DispId(((int)(18)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual EditLib.BorderStyleConstants BorderStyle
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("BorderStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.BorderStyle;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("BorderStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.BorderStyle = value;
            }
        }

        /// <summary>
        /// Border color, converted as an OLE color. Reading it back gives a Color with alpha 255
        /// whatever alpha was written.
        /// </summary>
        [DispId(((int)(19)))]
        [ComAliasName("System.UInt32")]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Color BorderColor
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("BorderColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(ocx.BorderColor);
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("BorderColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.BorderColor = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// Border width, a 16-bit integer passed through in both directions.
        /// </summary>
        [DispId(((int)(20)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short BorderWidth
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("BorderWidth", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.BorderWidth;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("BorderWidth", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.BorderWidth = value;
            }
        }

        /// <summary>
        /// A bool forwarded as is. Like every plain forwarder, it throws on both read and write
        /// while ocx is null.
        /// </summary>
        [DispId(((int)(21)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool ButtonDisable
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonDisable", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ButtonDisable;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonDisable", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ButtonDisable = value;
            }
        }

        /// <summary>
        /// Boolean forwarder to the control's ButtonHide, with the same null guard and no base
        /// fallback.
        /// </summary>
        [DispId(((int)(22)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool ButtonHide
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonHide", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ButtonHide;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonHide", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ButtonHide = value;
            }
        }

        /// <summary>
        /// One of five short-typed Button properties in this run, together with ButtonIndex,
        /// ButtonMin, ButtonMax and ButtonWidth. The wrapper keeps no relation among them, such as
        /// ButtonMin not exceeding ButtonMax. Any such rule is the control's.
        /// </summary>
        [DispId(((int)(23)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short ButtonIncrement
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonIncrement", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ButtonIncrement;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonIncrement", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ButtonIncrement = value;
            }
        }

        /// <summary>
        /// Short value forwarded to the control's ButtonIndex without bounds checking.
        /// </summary>
        [DispId(((int)(24)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short ButtonIndex
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonIndex", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ButtonIndex;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonIndex", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ButtonIndex = value;
            }
        }

        /// <summary>
        /// Short value forwarded unchanged. Nothing here compares it with ButtonMax, so setting it
        /// above ButtonMax is passed on as given.
        /// </summary>
        [DispId(((int)(25)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short ButtonMin
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonMin", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ButtonMin;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonMin", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ButtonMin = value;
            }
        }

        /// <summary>
        /// Short value forwarded unchanged and, like ButtonMin, not validated against the other
        /// Button properties.
        /// </summary>
        [DispId(((int)(26)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short ButtonMax
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonMax", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ButtonMax;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonMax", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ButtonMax = value;
            }
        }

        /// <summary>
        /// Forwards a ButtonStyleConstants value without checking that it is a defined member of
        /// the enum.
        /// </summary>
        [DispId(((int)(27)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual EditLib.ButtonStyleConstants ButtonStyle
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ButtonStyle;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ButtonStyle = value;
            }
        }

        /// <summary>
        /// Short value sent to the control's ButtonWidth. Values from int arithmetic need an
        /// explicit cast first.
        /// </summary>
        [DispId(((int)(28)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short ButtonWidth
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonWidth", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ButtonWidth;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonWidth", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ButtonWidth = value;
            }
        }

        /// <summary>
        /// Boolean forwarder for the control's ButtonWrap.
        /// </summary>
        [DispId(((int)(29)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool ButtonWrap
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonWrap", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ButtonWrap;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonWrap", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ButtonWrap = value;
            }
        }

        /// <summary>
        /// Boolean forwarder to OnFocusInvert3D. It is a separate dispatch id, 30, from
        /// ThreeDOnFocusInvert further down, which uses 95, and the wrapper does not link the two.
        /// </summary>
        [DispId(((int)(30)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool OnFocusInvert3D
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("OnFocusInvert3D", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.OnFocusInvert3D;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("OnFocusInvert3D", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.OnFocusInvert3D = value;
            }
        }

        /// <summary>
        /// Boolean forwarder for OnFocusShadow, dispatch id 31.
        /// </summary>
        [DispId(((int)(31)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool OnFocusShadow
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("OnFocusShadow", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.OnFocusShadow;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("OnFocusShadow", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.OnFocusShadow = value;
            }
        }

        /// <summary>
        /// Drop shadow color, converted to and from an OLE color like the other Color properties.
        /// </summary>
        [DispId(((int)(32)))]
        [ComAliasName("System.UInt32")]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Color DropShadowColor
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("DropShadowColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(ocx.DropShadowColor);
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("DropShadowColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DropShadowColor = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// 16-bit drop shadow width passed through without checks.
        /// </summary>
        [DispId(((int)(33)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short DropShadowWidth
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("DropShadowWidth", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.DropShadowWidth;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("DropShadowWidth", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DropShadowWidth = value;
            }
        }

        /// <summary>
        /// Forwards a ThreeDTextConstants enum value to the control unchanged.
        /// </summary>
        [DispId(((int)(34)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual EditLib.ThreeDTextConstants ThreeDText
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDText", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ThreeDText;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDText", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ThreeDText = value;
            }
        }

        /// <summary>
        /// Text highlight color, converted to and from an OLE color. It is independent of the
        /// ThreeDInside and ThreeDOutside colors.
        /// </summary>
        [DispId(((int)(35)))]
        [ComAliasName("System.UInt32")]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Color ThreeDTextHighlightColor
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDTextHighlightColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(ocx.ThreeDTextHighlightColor);
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDTextHighlightColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ThreeDTextHighlightColor = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// Text shadow color, using the same conversion pair as the other Color properties.
        /// </summary>
        [DispId(((int)(36)))]
        [ComAliasName("System.UInt32")]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Color ThreeDTextShadowColor
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDTextShadowColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(ocx.ThreeDTextShadowColor);
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDTextShadowColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ThreeDTextShadowColor = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// 16-bit offset passed through unchanged, so negative values reach the control as given.
        /// </summary>
        [DispId(((int)(37)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short ThreeDTextOffset
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDTextOffset", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ThreeDTextOffset;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDTextOffset", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ThreeDTextOffset = value;
            }
        }

        /// <summary>
        /// Write-only: there is no getter, so reading Action does not compile. Browsable(false)
        /// keeps it out of the property grid. Each assignment is forwarded immediately.
        /// </summary>
        [DispId(((int)(38)))]
        [BrowsableAttribute(false)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short Action
        {
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Action", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Action = value;
            }
        }

        /// <summary>
        /// AlignTextHConstants value forwarded without validation.
        /// </summary>
        [DispId(((int)(39)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual EditLib.AlignTextHConstants AlignTextH
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("AlignTextH", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AlignTextH;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("AlignTextH", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AlignTextH = value;
            }
        }

        /// <summary>
        /// AlignTextVConstants value forwarded without validation, at dispatch id 40, next to
        /// AlignTextH at 39.
        /// </summary>
        [DispId(((int)(40)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual EditLib.AlignTextVConstants AlignTextV
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("AlignTextV", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AlignTextV;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("AlignTextV", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AlignTextV = value;
            }
        }

        /// <summary>
        /// Boolean forwarder for AllowNull. It is separate from the read-only IsNull below, which
        /// only reports the control's state.
        /// </summary>
        [DispId(((int)(41)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool AllowNull
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("AllowNull", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AllowNull;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("AllowNull", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AllowNull = value;
            }
        }

        /// <summary>
        /// NoSpecialKeysConstants value passed through. If the enum is used as a set of flags,
        /// combinations built with | reach the control as their combined integer.
        /// </summary>
        [DispId(((int)(42)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual EditLib.NoSpecialKeysConstants NoSpecialKeys
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("NoSpecialKeys", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.NoSpecialKeys;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("NoSpecialKeys", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.NoSpecialKeys = value;
            }
        }

        /// <summary>
        /// Boolean forwarder for AutoAdvance. It is independent of the Advance event, which arrives
        /// through the event sink and not through this property.
        /// </summary>
        [DispId(((int)(43)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool AutoAdvance
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("AutoAdvance", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AutoAdvance;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("AutoAdvance", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AutoAdvance = value;
            }
        }

        /// <summary>
        /// Boolean forwarder for AutoBeep.
        /// </summary>
        [DispId(((int)(44)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool AutoBeep
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("AutoBeep", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AutoBeep;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("AutoBeep", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AutoBeep = value;
            }
        }

        /// <summary>
        /// Forwards a CaretConstants value for CaretInsert. CaretOverWrite below uses the same enum
        /// type, so a value meant for one is accepted by the other.
        /// </summary>
        [DispId(((int)(45)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual EditLib.CaretConstants CaretInsert
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("CaretInsert", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CaretInsert;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("CaretInsert", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.CaretInsert = value;
            }
        }

        /// <summary>
        /// CaretConstants value for CaretOverWrite, forwarded unchanged at dispatch id 46.
        /// </summary>
        [DispId(((int)(46)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual EditLib.CaretConstants CaretOverWrite
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("CaretOverWrite", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CaretOverWrite;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("CaretOverWrite", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.CaretOverWrite = value;
            }
        }

        /// <summary>
        /// A 32-bit int, unlike the short-typed width and margin properties, so int arithmetic can
        /// be assigned without a cast.
        /// </summary>
        [DispId(((int)(47)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int CharPositionLeft
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("CharPositionLeft", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CharPositionLeft;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("CharPositionLeft", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.CharPositionLeft = value;
            }
        }

        /// <summary>
        /// 32-bit int forwarded to CharPositionRight. It is not compared with CharPositionLeft
        /// here.
        /// </summary>
        [DispId(((int)(48)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int CharPositionRight
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("CharPositionRight", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CharPositionRight;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("CharPositionRight", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.CharPositionRight = value;
            }
        }

        /// <summary>
        /// 32-bit int forwarded to CurrentPosition. Any clamping to the text length is left to the
        /// control.
        /// </summary>
        [DispId(((int)(49)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int CurrentPosition
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("CurrentPosition", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CurrentPosition;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("CurrentPosition", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.CurrentPosition = value;
            }
        }

        /// <summary>
        /// UserEntryConstants value forwarded unchanged.
        /// </summary>
        [DispId(((int)(50)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual EditLib.UserEntryConstants UserEntry
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("UserEntry", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.UserEntry;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("UserEntry", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.UserEntry = value;
            }
        }

        /// <summary>
        /// Boolean forwarder for HideSelection.
        /// </summary>
        [DispId(((int)(51)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool HideSelection
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("HideSelection", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.HideSelection;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("HideSelection", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.HideSelection = value;
            }
        }

        /// <summary>
        /// InvalidColor goes through the OLE color conversion pair, so alpha is dropped on write.
        /// </summary>
        [DispId(((int)(52)))]
        [ComAliasName("System.UInt32")]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Color InvalidColor
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("InvalidColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(ocx.InvalidColor);
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("InvalidColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.InvalidColor = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// InvalidOptionConstants value forwarded unchanged, dispatch id 53.
        /// </summary>
        [DispId(((int)(53)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual EditLib.InvalidOptionConstants InvalidOption
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("InvalidOption", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.InvalidOption;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("InvalidOption", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.InvalidOption = value;
            }
        }

        /// <summary>
        /// Read-only, so assigning IsNull does not compile. Each read asks the control again, and
        /// nothing is cached in the wrapper.
        /// </summary>
        [DispId(((int)(54)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool IsNull
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("IsNull", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.IsNull;
            }
        }

        /// <summary>
        /// Read-only bool asked of the control on each access. It still throws
        /// InvalidActiveXStateException before the control exists rather than returning false.
        /// </summary>
        [DispId(((int)(55)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool IsValid
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("IsValid", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.IsValid;
            }
        }

        /// <summary>
        /// First of four short margin properties, MarginLeft, MarginTop, MarginRight and
        /// MarginBottom, at consecutive dispatch ids 56 to 59. Each is forwarded on its own, with
        /// no combined setter.
        /// </summary>
        [DispId(((int)(56)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short MarginLeft
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("MarginLeft", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.MarginLeft;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("MarginLeft", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MarginLeft = value;
            }
        }

        /// <summary>
        /// Short top margin forwarded unchanged.
        /// </summary>
        [DispId(((int)(57)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short MarginTop
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("MarginTop", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.MarginTop;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("MarginTop", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MarginTop = value;
            }
        }

        /// <summary>
        /// Short right margin forwarded unchanged.
        /// </summary>
        [DispId(((int)(58)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short MarginRight
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("MarginRight", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.MarginRight;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("MarginRight", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MarginRight = value;
            }
        }

        /// <summary>
        /// Short bottom margin forwarded unchanged, dispatch id 59.
        /// </summary>
        [DispId(((int)(59)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short MarginBottom
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("MarginBottom", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.MarginBottom;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("MarginBottom", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MarginBottom = value;
            }
        }

        /// <summary>
        /// NullColor converts through OLE colors in both directions. A written Color.Transparent
        /// arrives at the control as opaque white, since only the RGB part is carried.
        /// </summary>
        [DispId(((int)(60)))]
        [ComAliasName("System.UInt32")]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Color NullColor
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("NullColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(ocx.NullColor);
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("NullColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.NullColor = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// OnFocusAlignHConstants value, a separate type from AlignTextHConstants, forwarded
        /// unchanged.
        /// </summary>
        [DispId(((int)(61)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual EditLib.OnFocusAlignHConstants OnFocusAlignH
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("OnFocusAlignH", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.OnFocusAlignH;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("OnFocusAlignH", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.OnFocusAlignH = value;
            }
        }

        /// <summary>
        /// OnFocusAlignVConstants value forwarded unchanged.
        /// </summary>
        [DispId(((int)(62)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual EditLib.OnFocusAlignVConstants OnFocusAlignV
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("OnFocusAlignV", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.OnFocusAlignV;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("OnFocusAlignV", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.OnFocusAlignV = value;
            }
        }

        /// <summary>
        /// Boolean forwarder for OnFocusNoSelect.
        /// </summary>
        [DispId(((int)(63)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool OnFocusNoSelect
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("OnFocusNoSelect", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.OnFocusNoSelect;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("OnFocusNoSelect", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.OnFocusNoSelect = value;
            }
        }

        /// <summary>
        /// OnFocusPositionConstants value forwarded unchanged.
        /// </summary>
        [DispId(((int)(64)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual EditLib.OnFocusPositionConstants OnFocusPosition
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("OnFocusPosition", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.OnFocusPosition;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("OnFocusPosition", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.OnFocusPosition = value;
            }
        }

        /// <summary>
        /// 32-bit selection length forwarded to the control. The wrapper does not clamp it against
        /// SelStart or the text length.
        /// </summary>
        [DispId(((int)(65)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int SelLength
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("SelLength", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.SelLength;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("SelLength", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.SelLength = value;
            }
        }

        /// <summary>
        /// 32-bit selection start. Since SelStart and SelLength are separate calls to the control,
        /// setting both takes two round trips in the order the caller writes them.
        /// </summary>
        [DispId(((int)(66)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int SelStart
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("SelStart", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.SelStart;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("SelStart", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.SelStart = value;
            }
        }

        /// <summary>
        /// Selected text as a string. Writing it sends the string, null included, to the control
        /// without checks here.
        /// </summary>
        [DispId(((int)(67)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string SelText
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("SelText", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.SelText;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("SelText", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.SelText = value;
            }
        }

        /// <summary>
        /// ControlTypeConstants value forwarded unchanged.
        /// </summary>
        [DispId(((int)(68)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual EditLib.ControlTypeConstants ControlType
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ControlType", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ControlType;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ControlType", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ControlType = value;
            }
        }

        /// <summary>
        /// Boolean forwarder for AllowOverflow.
        /// </summary>
        [DispId(((int)(69)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool AllowOverflow
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("AllowOverflow", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AllowOverflow;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("AllowOverflow", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AllowOverflow = value;
            }
        }

        /// <summary>
        /// Boolean forwarder for BestFit.
        /// </summary>
        [DispId(((int)(70)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool BestFit
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("BestFit", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.BestFit;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("BestFit", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.BestFit = value;
            }
        }

        /// <summary>
        /// ClipModeConstants value forwarded unchanged.
        /// </summary>
        [DispId(((int)(71)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual EditLib.ClipModeConstants ClipMode
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ClipMode", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ClipMode;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ClipMode", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ClipMode = value;
            }
        }

        /// <summary>
        /// DataFormatConstants value forwarded to the control's DataFormatEx.
        /// </summary>
        [DispId(((int)(72)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual EditLib.DataFormatConstants DataFormatEx
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("DataFormatEx", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.DataFormatEx;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("DataFormatEx", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DataFormatEx = value;
            }
        }

        /// <summary>
        /// A string, not a char, so nothing here limits it to one character. Whatever string is
        /// given goes to the control.
        /// </summary>
        [DispId(((int)(74)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string PromptChar
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PromptChar", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PromptChar;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PromptChar", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PromptChar = value;
            }
        }

        /// <summary>
        /// Boolean forwarder for PromptInclude.
        /// </summary>
        [DispId(((int)(75)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool PromptInclude
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PromptInclude", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PromptInclude;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PromptInclude", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PromptInclude = value;
            }
        }

        /// <summary>
        /// Boolean forwarder for RequireFill.
        /// </summary>
        [DispId(((int)(76)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool RequireFill
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("RequireFill", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.RequireFill;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("RequireFill", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.RequireFill = value;
            }
        }

        /// <summary>
        /// String forwarder for UnFmtText. It is a different member on the control from Text, and
        /// reading it never uses the base.Text fallback.
        /// </summary>
        [DispId(((int)(77)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string UnFmtText
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("UnFmtText", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.UnFmtText;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("UnFmtText", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.UnFmtText = value;
            }
        }

        /// <summary>
        /// Boolean forwarder for Redraw. Each write goes straight to the control, so toggling it
        /// around a batch of property writes takes effect in the order written.
        /// </summary>
        [DispId(((int)(78)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool Redraw
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Redraw", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Redraw;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Redraw", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Redraw = value;
            }
        }

        /// <summary>
        /// Read-only string from the control, asked for again on every read. It is not linked to
        /// the AboutBox method.
        /// </summary>
        [DispId(((int)(79)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string About
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("About", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.About;
            }
        }

        /// <summary>
        /// BorderGrayAreaColor uses the OLE color conversion pair, dispatch id 80.
        /// </summary>
        [DispId(((int)(80)))]
        [ComAliasName("System.UInt32")]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Color BorderGrayAreaColor
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("BorderGrayAreaColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(ocx.BorderGrayAreaColor);
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("BorderGrayAreaColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.BorderGrayAreaColor = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// Boolean forwarder for AllowModifiedFlag.
        /// </summary>
        [DispId(((int)(81)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool AllowModifiedFlag
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("AllowModifiedFlag", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AllowModifiedFlag;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("AllowModifiedFlag", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AllowModifiedFlag = value;
            }
        }

        /// <summary>
        /// Boolean forwarder for NoPrefix.
        /// </summary>
        [DispId(((int)(82)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool NoPrefix
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("NoPrefix", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.NoPrefix;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("NoPrefix", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.NoPrefix = value;
            }
        }

        /// <summary>
        /// Boolean forwarder for AutoTab, dispatch id 87.
        /// </summary>
        [DispId(((int)(87)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool AutoTab
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("AutoTab", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AutoTab;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("AutoTab", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AutoTab = value;
            }
        }

        /// <summary>
        /// AppearanceConstants value forwarded unchanged.
        /// </summary>
        [DispId(((int)(90)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual EditLib.AppearanceConstants Appearance
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Appearance", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Appearance;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Appearance", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Appearance = value;
            }
        }

        /// <summary>
        /// BorderDropShadowConstants value forwarded unchanged. It is a separate property from the
        /// color and width that follow.
        /// </summary>
        [DispId(((int)(91)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual EditLib.BorderDropShadowConstants BorderDropShadow
		{
			get
			{
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("BorderDropShadow", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.BorderDropShadow;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("BorderDropShadow", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.BorderDropShadow = value;
            }
        }

        /// <summary>
        /// Color for the border drop shadow, converted as an OLE color, at dispatch id 92.
        /// </summary>
        [DispId(((int)(92)))]
        [ComAliasName("System.UInt32")]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Color BorderDropShadowColor
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("BorderDropShadowColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(ocx.BorderDropShadowColor);
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("BorderDropShadowColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.BorderDropShadowColor = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// 16-bit width for the border drop shadow, passed through unchecked.
        /// </summary>
        [DispId(((int)(93)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short BorderDropShadowWidth
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("BorderDropShadowWidth", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.BorderDropShadowWidth;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("BorderDropShadowWidth", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.BorderDropShadowWidth = value;
            }
        }

        /// <summary>
        /// ThreeDFrameColor converted as an OLE color. It sits next to ThreeDFrameWidth only by
        /// name, and the wrapper does not relate them.
        /// </summary>
        [DispId(((int)(94)))]
        [ComAliasName("System.UInt32")]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Color ThreeDFrameColor
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDFrameColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(ocx.ThreeDFrameColor);
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDFrameColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ThreeDFrameColor = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// Boolean forwarder at dispatch id 95, separate from OnFocusInvert3D at 30.
        /// </summary>
        [DispId(((int)(95)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool ThreeDOnFocusInvert
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDOnFocusInvert", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ThreeDOnFocusInvert;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ThreeDOnFocusInvert", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ThreeDOnFocusInvert = value;
            }
        }

        /// <summary>
        /// The only property here marked BindableSupport.Default instead of Bindable(true), so
        /// binding tools treat it with their default rules. Its value is a string forwarded as is.
        /// </summary>
        [DispId(((int)(88)))]
        [Bindable(System.ComponentModel.BindableSupport.Default)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string fpBoundVal
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("fpBoundVal", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.fpBoundVal;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("fpBoundVal", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.fpBoundVal = value;
            }
        }

        /// <summary>
        /// ButtonColor converted through the OLE color pair.
        /// </summary>
        [DispId(((int)(96)))]
        [ComAliasName("System.UInt32")]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Color ButtonColor
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(ocx.ButtonColor);
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ButtonColor = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// Boolean forwarder for AutoMenu.
        /// </summary>
        [DispId(((int)(97)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool AutoMenu
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("AutoMenu", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AutoMenu;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("AutoMenu", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AutoMenu = value;
            }
        }

        /// <summary>
        /// ButtonAlignConstants value forwarded unchanged.
        /// </summary>
        [DispId(((int)(98)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual EditLib.ButtonAlignConstants ButtonAlign
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonAlign", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ButtonAlign;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonAlign", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ButtonAlign = value;
            }
        }

        /// <summary>
        /// A string forwarded to the control's FontName. This path does not go through the Font
        /// property, so base.Font is not updated by it.
        /// </summary>
        [DispId(((int)(100)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string FontName
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("FontName", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.FontName;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("FontName", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.FontName = value;
            }
        }

        /// <summary>
        /// FontBold, FontItalic, FontStrikethru and FontUnderline are separate boolean forwarders.
        /// Each write is one call to the control, and none of them touches base.Font.
        /// </summary>
        [DispId(((int)(101)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool FontBold
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("FontBold", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.FontBold;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("FontBold", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.FontBold = value;
            }
        }

        /// <summary>
        /// Boolean forwarder for FontItalic.
        /// </summary>
        [DispId(((int)(102)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool FontItalic
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("FontItalic", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.FontItalic;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("FontItalic", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.FontItalic = value;
            }
        }

        /// <summary>
        /// Boolean forwarder for FontStrikethru.
        /// </summary>
        [DispId(((int)(103)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool FontStrikethru
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("FontStrikethru", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.FontStrikethru;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("FontStrikethru", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.FontStrikethru = value;
            }
        }

        /// <summary>
        /// Boolean forwarder for FontUnderline.
        /// </summary>
        [DispId(((int)(104)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool FontUnderline
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("FontUnderline", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.FontUnderline;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("FontUnderline", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.FontUnderline = value;
            }
        }

        /// <summary>
        /// A float forwarded unchanged. It is the only floating-point property in the wrapper, and
        /// no unit conversion is done here.
        /// </summary>
        [DispId(((int)(105)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual float FontSize
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("FontSize", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.FontSize;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("FontSize", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.FontSize = value;
            }
        }

        /// <summary>
        /// OLEDropModeConstants value forwarded unchanged.
        /// </summary>
        [DispId(((int)(106)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual EditLib.OLEDropModeConstants OLEDropMode
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("OLEDropMode", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.OLEDropMode;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("OLEDropMode", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.OLEDropMode = value;
            }
        }

        /// <summary>
        /// OLEDragModeConstants value forwarded unchanged, at dispatch id 108.
        /// </summary>
        [DispId(((int)(108)))]
        [Bindable(true)]
        [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual EditLib.OLEDragModeConstants OLEDragMode
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("OLEDragMode", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.OLEDragMode;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("OLEDragMode", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.OLEDragMode = value;
            }
        }

        /// <summary>
        /// Calls the control's OLEDrag method. While ocx is null it throws with
        /// ActiveXInvokeKind.MethodInvoke instead of a property access kind.
        /// </summary>
        public virtual void OLEDrag()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("OLEDrag", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.OLEDrag();
        }

		/// <summary>
		/// Each event below keeps its handlers in a private field instead of a compiler-generated
		/// one. MethodImplOptions.Synchronized on an instance accessor locks the wrapper instance
		/// itself, so add and remove calls from different threads are serialized, and so is any
		/// other code that locks this control object.
		/// </summary>
		public event _DfpMask_OLEStartDragEventHandler OLEStartDrag
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				// Combining onto a null field creates a one-handler delegate. Adding the same
				// handler twice makes it run twice.
				oleStartDragHandler += value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				// Removing a handler that was never added leaves the field as it was. Removing the
				// last one sets the field back to null.
				oleStartDragHandler -= value;
			}
		}


		/// <summary>
		/// Same pattern as OLEStartDrag, storing into oleSetDataHandler.
		/// </summary>
		public event _DfpMask_OLESetDataEventHandler OLESetData
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				oleSetDataHandler += value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				oleSetDataHandler -= value;
			}
		}


		/// <summary>
		/// Same pattern, storing into oleGiveFeedbackHandler.
		/// </summary>
		public event _DfpMask_OLEGiveFeedbackEventHandler OLEGiveFeedback
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				oleGiveFeedbackHandler += value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				oleGiveFeedbackHandler -= value;
			}
		}


		/// <summary>
		/// Same pattern, storing into oleDragOverHandler.
		/// </summary>
		public event _DfpMask_OLEDragOverEventHandler OLEDragOver
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				oleDragOverHandler += value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				oleDragOverHandler -= value;
			}
		}


		/// <summary>
		/// Same pattern, storing into oleDragDropHandler. It is not linked to the inherited
		/// Control.DragDrop event.
		/// </summary>
		public event _DfpMask_OLEDragDropEventHandler OLEDragDrop
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				oleDragDropHandler += value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				oleDragDropHandler -= value;
			}
		}


		/// <summary>
		/// Same pattern, storing into oleCompleteDragHandler.
		/// </summary>
		public event _DfpMask_OLECompleteDragEventHandler OLECompleteDrag
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				oleCompleteDragHandler += value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				oleCompleteDragHandler -= value;
			}
		}


		/// <summary>
		/// A separate event from the inherited Control.MouseUp. Handlers on Control.MouseUp are not
		/// invoked by RaiseOnMouseUpEvent, and handlers here are not invoked by Control's own mouse
		/// processing.
		/// </summary>
		public event _DfpMask_MouseUpEventHandler MouseUpEvent
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				mouseUpHandler += value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				mouseUpHandler -= value;
			}
		}


		/// <summary>
		/// Kept apart from Control.MouseMove in the same way, using mouseMoveHandler.
		/// </summary>
		public event _DfpMask_MouseMoveEventHandler MouseMoveEvent
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				mouseMoveHandler += value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				mouseMoveHandler -= value;
			}
		}


		/// <summary>
		/// Kept apart from Control.MouseDown, using mouseDownHandler.
		/// </summary>
		public event _DfpMask_MouseDownEventHandler MouseDownEvent
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				mouseDownHandler += value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				mouseDownHandler -= value;
			}
		}


		/// <summary>
		/// Kept apart from Control.KeyUp. Subscribing to the wrong one of the two silently receives
		/// nothing from this path.
		/// </summary>
		public event _DfpMask_KeyUpEventHandler KeyUpEvent
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				keyUpHandler += value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				keyUpHandler -= value;
			}
		}


		/// <summary>
		/// Kept apart from Control.KeyPress, using keyPressHandler.
		/// </summary>
		public event _DfpMask_KeyPressEventHandler KeyPressEvent
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				keyPressHandler += value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				keyPressHandler -= value;
			}
		}


		/// <summary>
		/// Kept apart from Control.KeyDown, using keyDownHandler.
		/// </summary>
		public event _DfpMask_KeyDownEventHandler KeyDownEvent
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				keyDownHandler += value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				keyDownHandler -= value;
			}
		}


		/// <summary>
		/// Event without a counterpart on Control. Its handlers run only when RaiseOnUserError is
		/// called.
		/// </summary>
		public event _DfpMask_UserErrorEventHandler UserError
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				userErrorHandler += value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				userErrorHandler -= value;
			}
		}


		/// <summary>
		/// Handlers stored in invalidDataHandler and run by RaiseOnInvalidData.
		/// </summary>
		public event _DfpMask_InvalidDataEventHandler InvalidData
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				invalidDataHandler += value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				invalidDataHandler -= value;
			}
		}


		/// <summary>
		/// Named DblClick, so it sits beside, not over, the inherited Control.DoubleClick event.
		/// </summary>
		public event _DfpMask_DblClickEventHandler DblClick
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				dblClickHandler += value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				dblClickHandler -= value;
			}
		}


		/// <summary>
		/// Kept apart from the inherited Control.Click, using clickHandler.
		/// </summary>
		public event _DfpMask_ClickEventHandler ClickEvent
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				clickHandler += value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				clickHandler -= value;
			}
		}


		/// <summary>
		/// Handlers stored in changeModeHandler and run by RaiseOnChangeMode.
		/// </summary>
		public event _DfpMask_ChangeModeEventHandler ChangeMode
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				changeModeHandler += value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				changeModeHandler -= value;
			}
		}


		/// <summary>
		/// Handlers stored in buttonHitHandler and run by RaiseOnButtonHit.
		/// </summary>
		public event _DfpMask_ButtonHitEventHandler ButtonHit
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				buttonHitHandler += value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				buttonHitHandler -= value;
			}
		}


		/// <summary>
		/// The class's DefaultEvent. A designer double-click wires a handler to this event.
		/// </summary>
		public event _DfpMask_AdvanceEventHandler Advance
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				advanceHandler += value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				advanceHandler -= value;
			}
		}


        /// <summary>
        /// Uses the standard EventHandler signature. It is separate from Control.TextChanged, so
        /// code changing base.Text through the Text setter is not a source of these calls.
        /// </summary>
        public event EventHandler Change
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                changeHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                changeHandler -= value;
            }
        }

		/// <summary>
		/// Registered with AxHost in the constructor. Forwards to the control's own AboutBox and
		/// throws while ocx is null.
		/// </summary>
		public virtual void AboutBox()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.AboutBox();
		}

        /// <summary>
        /// The control's MaskChar takes an index, and C# has no named indexed properties, so it is
        /// reached through this set_ and get_ method pair. Both the index and the string are passed
        /// on unchecked.
        /// </summary>
        public virtual void set_MaskChar(short index, string pVal)
        {
             if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("set_MaskChar", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.set_MaskChar(index, pVal);
        }

        /// <summary>
        /// Reads the indexed MaskChar entry. Any range check on index is left to the control.
        /// </summary>
        public virtual string get_MaskChar(short index)
        {
             if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("get_MaskChar", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.get_MaskChar(index);
        }
		
		/// <summary>
		/// Declared after the events, but it is the same forwarding pattern at dispatch id 73,
		/// filling the gap between DataFormatEx at 72 and PromptChar at 74.
		/// </summary>
		[DispId(73)]
		[Bindable(true)]
		[DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
		public virtual string Mask
		{
			get
			{
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Mask", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Mask;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Mask", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Mask = value;
            }
        }

        /// <summary>
        /// AxHost calls this to hook up events, and the call relies on ocx having already been set
        /// by AttachInterfaces. Any exception is absorbed, so if the connection cannot be made the
        /// wrapper keeps running but no control events reach the RaiseOn methods.
        /// </summary>
        protected override void CreateSink()
        {
            try {
				// The multicaster is created before the cookie, so if the connection then fails,
				// the field still holds an object that never receives calls.
				_eventMulticaster = new AxfpMaskEventMulticaster(this);
				// ConnectionPointCookie finds the control's connection point for the _DfpMask
				// source interface and advises it with the sink. The returned cookie is what
				// DetachSink later uses to undo this.
				_cookie = new AxHost.ConnectionPointCookie(ocx, _eventMulticaster, typeof(EditLib._DfpMask));
            }
            catch (Exception ) {
            }
        }

        /// <summary>
        /// AxHost calls this when tearing down the event connection. It always returns normally,
        /// because any exception from the disconnect is caught.
        /// </summary>
        protected override void DetachSink()
        {
            try {
                // If CreateSink never stored a cookie, this dereference of null throws, and the
                // catch below absorbs it, so detaching without a prior connection does nothing
                // visible.
                _cookie.Disconnect();
            }
            catch (Exception ) {
	        }
        }

        /// <summary>
        /// AxHost calls this once the COM object exists. It is the only place ocx is assigned.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try {
                // GetOcx returns the hosted object, and the cast requires it to implement IfpMask.
                // If the cast fails, the catch leaves ocx unchanged, so all forwarding members
                // keep throwing InvalidActiveXStateException.
                ocx = (EditLib.IfpMask)GetOcx();
            }
            catch (Exception ) {
            }
        }

		/// <summary>
		/// Internal entry point for passing an OLEStartDrag notification to subscribers. With no
		/// subscribers it returns at once. Otherwise the handlers run in the order added, on the
		/// calling thread, and an exception from one skips the rest and propagates to the caller.
		/// </summary>
		internal void RaiseOnOLEStartDrag(object sender, _DfpMask_OLEStartDragEvent e)
		{
			if (oleStartDragHandler != null) oleStartDragHandler(sender, e);
		}


		/// <summary>
		/// Forwards OLESetData to subscribers, passing sender and argument object through
		/// unchanged, so any handler can modify the same argument object.
		/// </summary>
		internal void RaiseOnOLESetData(object sender, _DfpMask_OLESetDataEvent e)
		{
			if (oleSetDataHandler != null) oleSetDataHandler(sender, e);
		}


		/// <summary>
		/// Forwards OLEGiveFeedback to subscribers. Handlers share one argument object, so a later
		/// handler sees changes made by an earlier one.
		/// </summary>
		internal void RaiseOnOLEGiveFeedback(object sender, _DfpMask_OLEGiveFeedbackEvent e)
		{
			if (oleGiveFeedbackHandler != null) oleGiveFeedbackHandler(sender, e);
		}


		/// <summary>
		/// Forwards OLEDragOver to subscribers with the same null check and invocation order.
		/// </summary>
		internal void RaiseOnOLEDragOver(object sender, _DfpMask_OLEDragOverEvent e)
		{
			if (oleDragOverHandler != null) oleDragOverHandler(sender, e);
		}


		/// <summary>
		/// Forwards OLEDragDrop to subscribers.
		/// </summary>
		internal void RaiseOnOLEDragDrop(object sender, _DfpMask_OLEDragDropEvent e)
		{
			if (oleDragDropHandler != null) oleDragDropHandler(sender, e);
		}


		/// <summary>
		/// Forwards OLECompleteDrag to subscribers.
		/// </summary>
		internal void RaiseOnOLECompleteDrag(object sender, _DfpMask_OLECompleteDragEvent e)
		{
			if (oleCompleteDragHandler != null) oleCompleteDragHandler(sender, e);
		}


		/// <summary>
		/// Invokes only the MouseUpEvent subscribers, not handlers attached to the inherited
		/// Control.MouseUp.
		/// </summary>
		internal void RaiseOnMouseUpEvent(object sender, _DfpMask_MouseUpEvent e)
		{
			if (mouseUpHandler != null) mouseUpHandler(sender, e);
		}


		/// <summary>
		/// Invokes only the MouseMoveEvent subscribers.
		/// </summary>
		internal void RaiseOnMouseMoveEvent(object sender, _DfpMask_MouseMoveEvent e)
		{
			if (mouseMoveHandler != null) mouseMoveHandler(sender, e);
		}


		/// <summary>
		/// Invokes only the MouseDownEvent subscribers.
		/// </summary>
		internal void RaiseOnMouseDownEvent(object sender, _DfpMask_MouseDownEvent e)
		{
			if (mouseDownHandler != null) mouseDownHandler(sender, e);
		}


		/// <summary>
		/// Invokes only the KeyUpEvent subscribers.
		/// </summary>
		internal void RaiseOnKeyUpEvent(object sender, _DfpMask_KeyUpEvent e)
		{
			if (keyUpHandler != null) keyUpHandler(sender, e);
		}


		/// <summary>
		/// Invokes only the KeyPressEvent subscribers, handing each the same argument object.
		/// </summary>
		internal void RaiseOnKeyPressEvent(object sender, _DfpMask_KeyPressEvent e)
		{
			if (keyPressHandler != null) keyPressHandler(sender, e);
		}


		/// <summary>
		/// Invokes only the KeyDownEvent subscribers.
		/// </summary>
		internal void RaiseOnKeyDownEvent(object sender, _DfpMask_KeyDownEvent e)
		{
			if (keyDownHandler != null) keyDownHandler(sender, e);
		}


		/// <summary>
		/// Passes a UserError notification to subscribers, doing nothing when none are attached.
		/// </summary>
		internal void RaiseOnUserError(object sender, _DfpMask_UserErrorEvent e)
		{
			if (userErrorHandler != null) userErrorHandler(sender, e);
		}


		/// <summary>
		/// Passes an InvalidData notification to subscribers.
		/// </summary>
		internal void RaiseOnInvalidData(object sender, _DfpMask_InvalidDataEvent e)
		{
			if (invalidDataHandler != null) invalidDataHandler(sender, e);
		}


		/// <summary>
		/// Passes a DblClick notification to subscribers, separate from Control.DoubleClick.
		/// </summary>
		internal void RaiseOnDblClick(object sender, _DfpMask_DblClickEvent e)
		{
			if (dblClickHandler != null) dblClickHandler(sender, e);
		}


		/// <summary>
		/// Invokes only the ClickEvent subscribers, not Control.Click handlers.
		/// </summary>
		internal void RaiseOnClickEvent(object sender, _DfpMask_ClickEvent e)
		{
			if (clickHandler != null) clickHandler(sender, e);
		}


		/// <summary>
		/// Passes a ChangeMode notification to subscribers.
		/// </summary>
		internal void RaiseOnChangeMode(object sender, _DfpMask_ChangeModeEvent e)
		{
			if (changeModeHandler != null) changeModeHandler(sender, e);
		}


		/// <summary>
		/// Passes a ButtonHit notification to subscribers.
		/// </summary>
		internal void RaiseOnButtonHit(object sender, _DfpMask_ButtonHitEvent e)
		{
			if (buttonHitHandler != null) buttonHitHandler(sender, e);
		}


		/// <summary>
		/// Passes an Advance notification to subscribers.
		/// </summary>
		internal void RaiseOnAdvance(object sender, _DfpMask_AdvanceEvent e)
		{
			if (advanceHandler != null) advanceHandler(sender, e);
		}


        /// <summary>
        /// Passes a Change notification to subscribers, with a plain EventArgs argument. The sender
        /// is whatever the caller supplies, not necessarily this wrapper.
        /// </summary>
        internal void RaiseOnChange(object sender, EventArgs e)
        {
            if (changeHandler != null) changeHandler(sender, e);
        }                   
	}
}
