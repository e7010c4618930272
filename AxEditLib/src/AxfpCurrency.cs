/*
 * Wraps a COM currency-entry ActiveX control as a Windows Forms control by deriving from AxHost.
 * AxHost creates the COM object, then calls AttachInterfaces, which stores it in ocx, and
 * CreateSink, which connects an event sink. Nearly every property and method forwards to ocx and
 * throws InvalidActiveXStateException while ocx is null; only Text, Enabled and Font fall back to
 * the inherited Control values. Events flow the other way: each public event keeps its subscribers
 * in its own private delegate field, and an internal RaiseOn method invokes that field when called
 * from elsewhere in the assembly. DetachSink ends the event connection through the cookie that
 * CreateSink saved.
 */
using System;
using System.Windows.Forms;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Drawing;
using System.Drawing.Design;
using Microsoft.Win32;
namespace AxEditLib {
	/// <summary>This class contains the Ax wrapper class for the ActiveX control containing the COM class fpCurrency</summary>
	[AxHost.ClsidAttribute("{dd55d141-ebf7-11d0-8810-0000c0e5948c}")]
	[DesignTimeVisible(true)]
	[DefaultProperty("Text")]
	[DefaultEvent("Advance")]
	public class AxfpCurrency:AxHost {
		/// <summary>
		/// Typed reference to the COM object. It stays null until AttachInterfaces runs, and it
		/// remains null if the cast there fails. Every forwarding member below tests this one
		/// field, so it decides between reaching the control and throwing
		/// InvalidActiveXStateException. For Text, Enabled and Font it decides between the COM
		/// value and the inherited Control value.
		/// </summary>
		private EditLib.IfpCurrency ocx = null;

		/// <summary>
		/// Sink object created in CreateSink, with this wrapper passed to its constructor, and
		/// handed to the connection point as the listener for the _DfpCurrency interface. Nothing
		/// else in this class reads it after CreateSink.
		/// </summary>
		private AxfpCurrencyEventMulticaster eventMulticaster = null;
		/// <summary>
		/// Handle for the event connection made in CreateSink; DetachSink disconnects through it.
		/// It stays null if CreateSink threw before the connection was made, because the exception
		/// is swallowed there.
		/// </summary>
		private ConnectionPointCookie cookie = null;

		/// <summary>
		/// One backing delegate per public event below. Each holds the subscriber list built by
		/// that event's add accessor and is null while nobody is subscribed, which is why every
		/// RaiseOn method tests for null before invoking.
		/// </summary>
		private _DfpCurrency_OLEStartDragEventHandler oleStartDragHandler;
		private _DfpCurrency_OLESetDataEventHandler oleSetDataHandler;
		private _DfpCurrency_OLEGiveFeedbackEventHandler oleGiveFeedbackHandler;
		private _DfpCurrency_OLEDragOverEventHandler oleDragOverHandler;
		private _DfpCurrency_OLEDragDropEventHandler oleDragDropHandler;
		private _DfpCurrency_OLECompleteDragEventHandler oleCompleteDragHandler;
		/// <summary>
		/// These mouse and key fields back the events named MouseUpEvent, KeyPressEvent and so on.
		/// They are separate from the inherited Control events MouseUp, KeyPress and the like, so
		/// handlers attached to those inherited events are never stored here.
		/// </summary>
		private _DfpCurrency_MouseUpEventHandler mouseUpHandler;
		private _DfpCurrency_MouseMoveEventHandler mouseMoveHandler;
		private _DfpCurrency_MouseDownEventHandler mouseDownHandler;
		private _DfpCurrency_KeyUpEventHandler keyUpHandler;
		private _DfpCurrency_KeyPressEventHandler keyPressHandler;
		private _DfpCurrency_KeyDownEventHandler keyDownHandler;
		/// <summary>
		/// The UserError and InvalidData fields use their own generated argument types. This class
		/// never inspects those arguments; it passes them to subscribers exactly as received.
		/// </summary>
		private _DfpCurrency_UserErrorEventHandler userErrorHandler;
		private _DfpCurrency_InvalidDataEventHandler invalidDataHandler;
		private _DfpCurrency_DblClickEventHandler dblClickHandler;
		private _DfpCurrency_ClickEventHandler clickHandler;
		private _DfpCurrency_ChangeModeEventHandler changeModeHandler;
		private _DfpCurrency_ButtonHitEventHandler buttonHitHandler;
		private _DfpCurrency_AdvanceEventHandler advanceHandler;
		/// <summary>
		/// Change uses the plain EventHandler signature rather than a generated argument type, so
		/// RaiseOnChange takes an ordinary EventArgs.
		/// </summary>
		private EventHandler changeHandler;
		/// <summary>
		/// Passes the CLSID string to AxHost, which uses it to create the COM object. The string is
		/// the same value as the ClsidAttribute on the class, so both must change together.
		/// </summary>
		public  AxfpCurrency():base("dd55d141-ebf7-11d0-8810-0000c0e5948c") {
			// Registers AboutBox as the design-time About command. Because AboutBox checks ocx
			// first, invoking About before the control is created raises
			// InvalidActiveXStateException instead of a null dereference.
			SetAboutBoxDelegate(new AboutBoxDelegate(AboutBox));
		}
		/// <summary>
		/// Text overrides Control.Text and is the class's DefaultProperty. Reads go to the COM
		/// object only when it is attached and AxHost reports its properties valid; otherwise the
		/// base value is returned, so reading Text does not raise InvalidActiveXStateException
		/// while ocx is null.
		/// </summary>
		[DispId(0)]
		[Bindable(BindableSupport.Yes)]
		[Browsable(true)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string Text {
			get {
				// The && short-circuits, so PropsValid() is only called once ocx is non-null.
				// Before AttachInterfaces, ocx is null and base.Text is returned; after attach,
				// with PropsValid() true, ocx.Text is read.
				return ((ocx!=null)&&PropsValid())?ocx.Text:base.Text;
			}
			set {
				// The base value is stored first, even while ocx is null, so a value set before
				// the COM object exists is still held by the Control. The COM write below happens
				// only when ocx is attached.
				base.Text  = value;
				if (ocx != null) {
					ocx.Text = value;
				}
			}
		}
		/// <summary>
		/// Enabled follows the same pattern as Text. A read falls back to base.Enabled while the
		/// COM object is missing or its properties are not valid, and a write updates the base
		/// value before forwarding.
		/// </summary>
		[DispId(-514)]
		[Bindable(BindableSupport.Yes)]
		[Browsable(true)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override bool Enabled {
			get {
				// When ocx is attached and PropsValid() is true, the COM flag is returned, even if
				// it differs from base.Enabled, for example after the COM side changed it on its
				// own.
				return ((ocx!=null)&&PropsValid())?ocx.Enabled:base.Enabled;
			}
			set {
				// Updating base.Enabled first keeps the WinForms state in step even when the COM
				// write is skipped because ocx is null.
				base.Enabled  = value;
				if (ocx != null) {
					ocx.Enabled = value;
				}
			}
		}
		/// <summary>
		/// MouseIcon is an Image here but an stdole.IPictureDisp on the COM side, and AxHost's
		/// picture helpers convert in each direction. Unlike Text, it has no fallback and throws
		/// whenever ocx is null, for both read and write.
		/// </summary>
		[DispId(-522)]
		[Bindable(BindableSupport.Yes)]
		[ComAliasName("stdole.IPictureDisp")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual Image MouseIcon {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("MouseIcon", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				// GetPictureFromIPicture builds the managed Image from the COM picture object on
				// each read.
				return (Image)GetPictureFromIPicture(ocx.MouseIcon);
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("MouseIcon", AxHost.ActiveXInvokeKind.PropertySet);
				}
				// GetIPictureFromPicture turns the Image into a COM picture object, and the cast
				// narrows it to the IPictureDisp interface the COM property is declared with.
				ocx.MouseIcon = (stdole.IPictureDisp)GetIPictureFromPicture(value);
			}
		}
		/// <summary>
		/// MousePointer passes the EditLib enum straight through with no conversion. Values outside
		/// the enum's named members are not checked here.
		/// </summary>
		[DispId(-521)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual EditLib.MousePointerConstants MousePointer {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("MousePointer", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.MousePointer;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("MousePointer", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.MousePointer = value;
			}
		}
		/// <summary>
		/// Font overrides Control.Font. Reads convert the COM IFontDisp into a System.Drawing.Font
		/// through GetFontFromIFont, but only when ocx is attached and PropsValid() is true;
		/// otherwise base.Font is returned.
		/// </summary>
		[DispId(-512)]
		[Bindable(BindableSupport.Yes)]
		[ComAliasName("stdole.IFontDisp")]
		[Browsable(true)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Font Font {
			get {
				return ((ocx!=null)&&PropsValid())?GetFontFromIFont(ocx.Font):base.Font;
			}
			set {
				// base.Font is set first, so the Control keeps the font even before attach. The
				// COM side then receives the result of AxHost's GetIFontFromFont, cast to the
				// stdole.IFontDisp type the COM property expects.
				base.Font  = value;
				if (ocx != null) {
					ocx.Font = (stdole.IFontDisp)GetIFontFromFont(value);
				}
			}
		}
		/// <summary>
		/// TabStop is declared virtual rather than override, so it hides the inherited
		/// Control.TabStop. Code holding this object as a Control reads the WinForms flag, while
		/// code holding it as AxfpCurrency reaches the COM flag and throws if ocx is null.
		/// </summary>
		[DispId(-516)]
		[Bindable(BindableSupport.Yes)]
		[Browsable(true)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool TabStop {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("TabStop", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.TabStop;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("TabStop", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.TabStop = value;
			}
		}
		/// <summary>
		/// hWnd is read-only and hidden from the property grid. It returns the COM object's hWnd
		/// value as a 32-bit int, as the System.Int32 alias states, and is separate from the
		/// inherited Control.Handle, which is an IntPtr.
		/// </summary>
		[DispId(-515)]
		[Bindable(BindableSupport.Yes)]
		[ComAliasName("System.Int32")]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int hWnd {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("hWnd", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.hWnd;
			}
		}
		/// <summary>
		/// CtlBackColor maps to the COM BackColor property. It is a separate property, not an
		/// override of Control.BackColor, so setting the inherited BackColor does not pass through
		/// this code. The COM side holds a 32-bit OLE color, hence the System.UInt32 alias.
		/// </summary>
		[DispId(7)]
		[Bindable(BindableSupport.Yes)]
		[ComAliasName("System.UInt32")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual Color CtlBackColor {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("CtlBackColor", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				// GetColorFromOleColor unpacks the stored OLE color into a Color. For example, an
				// OLE value of 255 keeps red in the low byte and yields red 255, green 0, blue 0.
				return GetColorFromOleColor(ocx.BackColor);
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("CtlBackColor", AxHost.ActiveXInvokeKind.PropertySet);
				}
				// GetOleColorFromColor packs the other way. For a plain RGB color,
				// Color.FromArgb(0, 128, 255) becomes 0xFF8000: red in the low byte, green in the
				// middle and blue in the high byte, with alpha dropped.
				ocx.BackColor = GetOleColorFromColor(value);
			}
		}
		/// <summary>
		/// CtlForeColor is the counterpart for COM ForeColor. It converts the same way and likewise
		/// leaves the inherited ForeColor untouched.
		/// </summary>
		[DispId(8)]
		[Bindable(BindableSupport.Yes)]
		[ComAliasName("System.UInt32")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual Color CtlForeColor {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("CtlForeColor", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return GetColorFromOleColor(ocx.ForeColor);
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("CtlForeColor", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ForeColor = GetOleColorFromColor(value);
			}
		}
		/// <summary>
		/// ThreeDInsideStyle begins a run of ThreeDInside, ThreeDOutside and ThreeDFrame
		/// properties. Enums and shorts are copied unchanged, colors go through the OLE color
		/// helpers, and every accessor throws while ocx is null.
		/// </summary>
		[DispId(9)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual EditLib.ThreeDStylesConstants ThreeDInsideStyle {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ThreeDInsideStyle", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ThreeDInsideStyle;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ThreeDInsideStyle", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ThreeDInsideStyle = value;
			}
		}
		/// <summary>
		/// Like every Color property in this class, the highlight color crosses the COM boundary as
		/// a packed uint, so a Color's alpha channel does not survive a set followed by a get.
		/// </summary>
		[DispId(10)]
		[Bindable(BindableSupport.Yes)]
		[ComAliasName("System.UInt32")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual Color ThreeDInsideHighlightColor {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ThreeDInsideHighlightColor", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return GetColorFromOleColor(ocx.ThreeDInsideHighlightColor);
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ThreeDInsideHighlightColor", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ThreeDInsideHighlightColor = GetOleColorFromColor(value);
			}
		}
		[DispId(11)]
		[Bindable(BindableSupport.Yes)]
		[ComAliasName("System.UInt32")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual Color ThreeDInsideShadowColor {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ThreeDInsideShadowColor", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return GetColorFromOleColor(ocx.ThreeDInsideShadowColor);
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ThreeDInsideShadowColor", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ThreeDInsideShadowColor = GetOleColorFromColor(value);
			}
		}
		/// <summary>
		/// Widths are 16-bit shorts, so a caller holding an int must cast, and nothing above 32767
		/// can be expressed. The wrapper applies no range check of its own before the COM call.
		/// </summary>
		[DispId(12)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short ThreeDInsideWidth {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ThreeDInsideWidth", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ThreeDInsideWidth;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ThreeDInsideWidth", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ThreeDInsideWidth = value;
			}
		}
		/// <summary>
		/// The outside-border group repeats the inside-border layout: a style enum, highlight and
		/// shadow colors converted as OLE colors, and a short width.
		/// </summary>
		[DispId(13)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual EditLib.ThreeDStylesConstants ThreeDOutsideStyle {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ThreeDOutsideStyle", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ThreeDOutsideStyle;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ThreeDOutsideStyle", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ThreeDOutsideStyle = value;
			}
		}
		[DispId(14)]
		[Bindable(BindableSupport.Yes)]
		[ComAliasName("System.UInt32")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual Color ThreeDOutsideHighlightColor {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ThreeDOutsideHighlightColor", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return GetColorFromOleColor(ocx.ThreeDOutsideHighlightColor);
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ThreeDOutsideHighlightColor", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ThreeDOutsideHighlightColor = GetOleColorFromColor(value);
			}
		}
		[DispId(15)]
		[Bindable(BindableSupport.Yes)]
		[ComAliasName("System.UInt32")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual Color ThreeDOutsideShadowColor {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ThreeDOutsideShadowColor", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return GetColorFromOleColor(ocx.ThreeDOutsideShadowColor);
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ThreeDOutsideShadowColor", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ThreeDOutsideShadowColor = GetOleColorFromColor(value);
			}
		}
		[DispId(16)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short ThreeDOutsideWidth {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ThreeDOutsideWidth", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ThreeDOutsideWidth;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ThreeDOutsideWidth", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ThreeDOutsideWidth = value;
			}
		}
		/// <summary>
		/// ThreeDFrameWidth is forwarded as a raw short; the matching ThreeDFrameColor sits much
		/// further down, with a DispId outside this numeric run.
		/// </summary>
		[DispId(17)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short ThreeDFrameWidth {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ThreeDFrameWidth", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ThreeDFrameWidth;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ThreeDFrameWidth", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ThreeDFrameWidth = value;
			}
		}
		/// <summary>
		/// BorderStyle, BorderColor and BorderWidth map one-to-one onto the COM properties of the
		/// same names, and only BorderColor converts its value.
		/// </summary>
		[DispId(18)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual EditLib.BorderStyleConstants BorderStyle {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("BorderStyle", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.BorderStyle;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("BorderStyle", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.BorderStyle = value;
			}
		}
		[DispId(19)]
		[Bindable(BindableSupport.Yes)]
		[ComAliasName("System.UInt32")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual Color BorderColor {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("BorderColor", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return GetColorFromOleColor(ocx.BorderColor);
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("BorderColor", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.BorderColor = GetOleColorFromColor(value);
			}
		}
		[DispId(20)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short BorderWidth {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("BorderWidth", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.BorderWidth;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("BorderWidth", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.BorderWidth = value;
			}
		}
		/// <summary>
		/// ButtonDisable begins the Button properties through ButtonWrap, each forwarded unchanged.
		/// ButtonMin, ButtonMax and ButtonIndex are independent shorts, and this wrapper adds no
		/// check on how they relate to one another.
		/// </summary>
		[DispId(21)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool ButtonDisable {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ButtonDisable", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ButtonDisable;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ButtonDisable", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ButtonDisable = value;
			}
		}
		[DispId(22)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool ButtonHide {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ButtonHide", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ButtonHide;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ButtonHide", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ButtonHide = value;
			}
		}
		/// <summary>
		/// ButtonIncrement is a short like the other Button numbers, so only whole-number steps can
		/// be passed through this property.
		/// </summary>
		[DispId(23)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short ButtonIncrement {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ButtonIncrement", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ButtonIncrement;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ButtonIncrement", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ButtonIncrement = value;
			}
		}
		[DispId(24)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short ButtonIndex {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ButtonIndex", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ButtonIndex;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ButtonIndex", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ButtonIndex = value;
			}
		}
		[DispId(25)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short ButtonMin {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ButtonMin", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ButtonMin;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ButtonMin", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ButtonMin = value;
			}
		}
		[DispId(26)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short ButtonMax {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ButtonMax", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ButtonMax;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ButtonMax", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ButtonMax = value;
			}
		}
		/// <summary>
		/// ButtonStyle carries an EditLib enum across unchanged. ButtonAlign, much further down, is
		/// a separate enum property.
		/// </summary>
		[DispId(27)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual EditLib.ButtonStyleConstants ButtonStyle {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ButtonStyle", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ButtonStyle;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ButtonStyle", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ButtonStyle = value;
			}
		}
		[DispId(28)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short ButtonWidth {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ButtonWidth", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ButtonWidth;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ButtonWidth", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ButtonWidth = value;
			}
		}
		[DispId(29)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool ButtonWrap {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ButtonWrap", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ButtonWrap;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ButtonWrap", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ButtonWrap = value;
			}
		}
		/// <summary>
		/// OnFocusInvert3D and OnFocusShadow are booleans copied straight across. The wrapper
		/// caches nothing, so every read is a fresh call into the COM object.
		/// </summary>
		[DispId(30)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool OnFocusInvert3D {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("OnFocusInvert3D", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.OnFocusInvert3D;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("OnFocusInvert3D", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.OnFocusInvert3D = value;
			}
		}
		[DispId(31)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool OnFocusShadow {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("OnFocusShadow", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.OnFocusShadow;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("OnFocusShadow", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.OnFocusShadow = value;
			}
		}
		/// <summary>
		/// DropShadowColor uses the same OLE color conversion as the other Color properties;
		/// DropShadowWidth, which follows it, is a raw short.
		/// </summary>
		[DispId(32)]
		[Bindable(BindableSupport.Yes)]
		[ComAliasName("System.UInt32")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual Color DropShadowColor {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("DropShadowColor", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return GetColorFromOleColor(ocx.DropShadowColor);
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("DropShadowColor", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.DropShadowColor = GetOleColorFromColor(value);
			}
		}
		[DispId(33)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short DropShadowWidth {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("DropShadowWidth", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.DropShadowWidth;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("DropShadowWidth", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.DropShadowWidth = value;
			}
		}
		/// <summary>
		/// ThreeDText, its two colors and ThreeDTextOffset form another group of direct forwards.
		/// The offset is a short with no sign or range check here.
		/// </summary>
		[DispId(34)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual EditLib.ThreeDTextConstants ThreeDText {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ThreeDText", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ThreeDText;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ThreeDText", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ThreeDText = value;
			}
		}
		[DispId(35)]
		[Bindable(BindableSupport.Yes)]
		[ComAliasName("System.UInt32")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual Color ThreeDTextHighlightColor {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ThreeDTextHighlightColor", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return GetColorFromOleColor(ocx.ThreeDTextHighlightColor);
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ThreeDTextHighlightColor", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ThreeDTextHighlightColor = GetOleColorFromColor(value);
			}
		}
		[DispId(36)]
		[Bindable(BindableSupport.Yes)]
		[ComAliasName("System.UInt32")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual Color ThreeDTextShadowColor {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ThreeDTextShadowColor", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return GetColorFromOleColor(ocx.ThreeDTextShadowColor);
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ThreeDTextShadowColor", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ThreeDTextShadowColor = GetOleColorFromColor(value);
			}
		}
		[DispId(37)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short ThreeDTextOffset {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ThreeDTextOffset", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ThreeDTextOffset;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ThreeDTextOffset", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ThreeDTextOffset = value;
			}
		}
		/// <summary>
		/// Action has no getter, so code that reads it does not compile, and it is hidden from the
		/// property grid. The short is handed to the COM object without validation; what each
		/// number does is decided by the COM control, not by this class.
		/// </summary>
		[DispId(38)]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short Action {
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("Action", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.Action = value;
			}
		}
		/// <summary>
		/// AlignTextH and AlignTextV carry EditLib enums across unchanged.
		/// </summary>
		[DispId(39)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual EditLib.AlignTextHConstants AlignTextH {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("AlignTextH", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.AlignTextH;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("AlignTextH", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.AlignTextH = value;
			}
		}
		[DispId(40)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual EditLib.AlignTextVConstants AlignTextV {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("AlignTextV", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.AlignTextV;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("AlignTextV", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.AlignTextV = value;
			}
		}
		/// <summary>
		/// AllowNull is a plain flag. It pairs with the read-only IsNull and the NullColor property
		/// further down, since Text and Value are strings and cannot carry a null state by
		/// themselves.
		/// </summary>
		[DispId(41)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool AllowNull {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("AllowNull", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.AllowNull;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("AllowNull", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.AllowNull = value;
			}
		}
		/// <summary>
		/// NoSpecialKeys passes its EditLib enum through unchanged, without checking combinations.
		/// </summary>
		[DispId(42)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual EditLib.NoSpecialKeysConstants NoSpecialKeys {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("NoSpecialKeys", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.NoSpecialKeys;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("NoSpecialKeys", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.NoSpecialKeys = value;
			}
		}
		[DispId(43)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool AutoAdvance {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("AutoAdvance", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.AutoAdvance;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("AutoAdvance", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.AutoAdvance = value;
			}
		}
		[DispId(44)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool AutoBeep {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("AutoBeep", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.AutoBeep;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("AutoBeep", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.AutoBeep = value;
			}
		}
		/// <summary>
		/// CaretInsert and CaretOverWrite share the CaretConstants enum type, so the same value can
		/// be assigned to either.
		/// </summary>
		[DispId(45)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual EditLib.CaretConstants CaretInsert {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("CaretInsert", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.CaretInsert;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("CaretInsert", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.CaretInsert = value;
			}
		}
		[DispId(46)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual EditLib.CaretConstants CaretOverWrite {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("CaretOverWrite", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.CaretOverWrite;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("CaretOverWrite", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.CaretOverWrite = value;
			}
		}
		/// <summary>
		/// CharPositionLeft, CharPositionRight and CurrentPosition are 32-bit ints passed through;
		/// unlike the short properties, they need no cast from int.
		/// </summary>
		[DispId(47)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int CharPositionLeft {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("CharPositionLeft", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.CharPositionLeft;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("CharPositionLeft", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.CharPositionLeft = value;
			}
		}
		[DispId(48)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int CharPositionRight {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("CharPositionRight", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.CharPositionRight;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("CharPositionRight", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.CharPositionRight = value;
			}
		}
		[DispId(49)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int CurrentPosition {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("CurrentPosition", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.CurrentPosition;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("CurrentPosition", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.CurrentPosition = value;
			}
		}
		/// <summary>
		/// UserEntry copies an EditLib enum across without conversion.
		/// </summary>
		[DispId(50)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual EditLib.UserEntryConstants UserEntry {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("UserEntry", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.UserEntry;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("UserEntry", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.UserEntry = value;
			}
		}
		/// <summary>
		/// HideSelection is a plain flag forward with no link to the SelStart, SelLength and
		/// SelText properties below.
		/// </summary>
		[DispId(51)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool HideSelection {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("HideSelection", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.HideSelection;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("HideSelection", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.HideSelection = value;
			}
		}
		/// <summary>
		/// InvalidColor converts like the other Color properties; InvalidOption, after it, is an
		/// enum pass-through.
		/// </summary>
		[DispId(52)]
		[Bindable(BindableSupport.Yes)]
		[ComAliasName("System.UInt32")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual Color InvalidColor {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("InvalidColor", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return GetColorFromOleColor(ocx.InvalidColor);
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("InvalidColor", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.InvalidColor = GetOleColorFromColor(value);
			}
		}
		[DispId(53)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual EditLib.InvalidOptionConstants InvalidOption {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("InvalidOption", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.InvalidOption;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("InvalidOption", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.InvalidOption = value;
			}
		}
		/// <summary>
		/// IsNull has only a getter, so the null state can be read through this property but not
		/// set.
		/// </summary>
		[DispId(54)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool IsNull {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("IsNull", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.IsNull;
			}
		}
		/// <summary>
		/// IsValid is read-only and is fetched from the COM object on every access; nothing here
		/// recomputes or stores it.
		/// </summary>
		[DispId(55)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool IsValid {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("IsValid", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.IsValid;
			}
		}
		/// <summary>
		/// The four Margin properties are independent shorts, each forwarded on its own, so setting
		/// all four makes four separate COM calls in the order the caller writes them.
		/// </summary>
		[DispId(56)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short MarginLeft {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("MarginLeft", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.MarginLeft;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("MarginLeft", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.MarginLeft = value;
			}
		}
		[DispId(57)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short MarginTop {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("MarginTop", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.MarginTop;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("MarginTop", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.MarginTop = value;
			}
		}
		[DispId(58)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short MarginRight {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("MarginRight", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.MarginRight;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("MarginRight", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.MarginRight = value;
			}
		}
		[DispId(59)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short MarginBottom {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("MarginBottom", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.MarginBottom;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("MarginBottom", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.MarginBottom = value;
			}
		}
		/// <summary>
		/// NullColor converts through the same OLE color helpers as the other colors.
		/// </summary>
		[DispId(60)]
		[Bindable(BindableSupport.Yes)]
		[ComAliasName("System.UInt32")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual Color NullColor {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("NullColor", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return GetColorFromOleColor(ocx.NullColor);
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("NullColor", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.NullColor = GetOleColorFromColor(value);
			}
		}
		/// <summary>
		/// The OnFocus settings that follow, covering alignment, the no-select flag and position,
		/// are forwarded with their EditLib types intact.
		/// </summary>
		[DispId(61)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual EditLib.OnFocusAlignHConstants OnFocusAlignH {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("OnFocusAlignH", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.OnFocusAlignH;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("OnFocusAlignH", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.OnFocusAlignH = value;
			}
		}
		[DispId(62)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual EditLib.OnFocusAlignVConstants OnFocusAlignV {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("OnFocusAlignV", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.OnFocusAlignV;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("OnFocusAlignV", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.OnFocusAlignV = value;
			}
		}
		[DispId(63)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool OnFocusNoSelect {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("OnFocusNoSelect", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.OnFocusNoSelect;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("OnFocusNoSelect", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.OnFocusNoSelect = value;
			}
		}
		[DispId(64)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual EditLib.OnFocusPositionConstants OnFocusPosition {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("OnFocusPosition", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.OnFocusPosition;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("OnFocusPosition", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.OnFocusPosition = value;
			}
		}
		/// <summary>
		/// SelLength, SelStart and SelText are forwarded independently, so the COM object receives
		/// them in whatever order the caller sets them; this wrapper never combines them into one
		/// call.
		/// </summary>
		[DispId(65)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int SelLength {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("SelLength", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.SelLength;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("SelLength", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.SelLength = value;
			}
		}
		[DispId(66)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int SelStart {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("SelStart", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.SelStart;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("SelStart", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.SelStart = value;
			}
		}
		/// <summary>
		/// SelText is a string pass-through; a null or empty string is not checked here before the
		/// COM call.
		/// </summary>
		[DispId(67)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string SelText {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("SelText", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.SelText;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("SelText", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.SelText = value;
			}
		}
		/// <summary>
		/// ControlType takes an EditLib enum and is forwarded like the others.
		/// </summary>
		[DispId(68)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual EditLib.ControlTypeConstants ControlType {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ControlType", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ControlType;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ControlType", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ControlType = value;
			}
		}
		[DispId(69)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool ButtonDefaultAction {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ButtonDefaultAction", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ButtonDefaultAction;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ButtonDefaultAction", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ButtonDefaultAction = value;
			}
		}
		/// <summary>
		/// CurrencyDecimalPlaces is a short. None of the currency formatting properties from here
		/// through Separator touches base.Text, so a formatting change shows up in Text only
		/// through what the COM object reports once attached.
		/// </summary>
		[DispId(70)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short CurrencyDecimalPlaces {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("CurrencyDecimalPlaces", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.CurrencyDecimalPlaces;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("CurrencyDecimalPlaces", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.CurrencyDecimalPlaces = value;
			}
		}
		/// <summary>
		/// CurrencyNegFormat and CurrencyPlacement are EditLib enums copied across unchanged.
		/// </summary>
		[DispId(71)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual EditLib.CurrencyNegFormatConstants CurrencyNegFormat {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("CurrencyNegFormat", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.CurrencyNegFormat;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("CurrencyNegFormat", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.CurrencyNegFormat = value;
			}
		}
		[DispId(72)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual EditLib.CurrencyPlacementConstants CurrencyPlacement {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("CurrencyPlacement", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.CurrencyPlacement;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("CurrencyPlacement", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.CurrencyPlacement = value;
			}
		}
		/// <summary>
		/// CurrencySymbol, DecimalPoint and Separator are strings, and the wrapper does not check
		/// their length or content.
		/// </summary>
		[DispId(73)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string CurrencySymbol {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("CurrencySymbol", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.CurrencySymbol;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("CurrencySymbol", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.CurrencySymbol = value;
			}
		}
		[DispId(74)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string DecimalPoint {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("DecimalPoint", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.DecimalPoint;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("DecimalPoint", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.DecimalPoint = value;
			}
		}
		/// <summary>
		/// FixedPoint and LeadZero forward a flag and an enum unchanged.
		/// </summary>
		[DispId(75)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool FixedPoint {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("FixedPoint", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.FixedPoint;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("FixedPoint", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.FixedPoint = value;
			}
		}
		[DispId(76)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual EditLib.LeadZeroConstants LeadZero {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("LeadZero", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.LeadZero;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("LeadZero", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.LeadZero = value;
			}
		}
		/// <summary>
		/// MaxValue and MinValue are strings, not numbers, so comparing them in C# requires
		/// parsing. This class does no numeric conversion in either direction.
		/// </summary>
		[DispId(77)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string MaxValue {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("MaxValue", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.MaxValue;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("MaxValue", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.MaxValue = value;
			}
		}
		[DispId(78)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string MinValue {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("MinValue", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.MinValue;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("MinValue", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.MinValue = value;
			}
		}
		/// <summary>
		/// NegToggle is a plain boolean forward.
		/// </summary>
		[DispId(79)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool NegToggle {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("NegToggle", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.NegToggle;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("NegToggle", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.NegToggle = value;
			}
		}
		[DispId(80)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string Separator {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("Separator", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Separator;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("Separator", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.Separator = value;
			}
		}
		/// <summary>
		/// UnFmtText is a separate string property from Text. Both read from the COM object once
		/// attached, but only Text falls back to the base Control value.
		/// </summary>
		[DispId(81)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string UnFmtText {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("UnFmtText", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.UnFmtText;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("UnFmtText", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.UnFmtText = value;
			}
		}
		[DispId(82)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool UseSeparator {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("UseSeparator", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.UseSeparator;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("UseSeparator", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.UseSeparator = value;
			}
		}
		/// <summary>
		/// Value is a string as well. DoubleValue, below, returns a double from the COM object when
		/// a numeric result is needed without parsing here.
		/// </summary>
		[DispId(83)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string Value {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("Value", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Value;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("Value", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.Value = value;
			}
		}
		/// <summary>
		/// IncInt and IncDec are, with FontSize, the only float properties. Single precision means
		/// a value such as 0.1 is stored as about 0.100000001.
		/// </summary>
		[DispId(84)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual float IncInt {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("IncInt", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.IncInt;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("IncInt", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.IncInt = value;
			}
		}
		[DispId(85)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual float IncDec {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("IncDec", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.IncDec;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("IncDec", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.IncDec = value;
			}
		}
		/// <summary>
		/// Redraw is a flag passed through unchanged; the wrapper itself does not suspend or resume
		/// painting around it.
		/// </summary>
		[DispId(86)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool Redraw {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("Redraw", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Redraw;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("Redraw", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.Redraw = value;
			}
		}
		/// <summary>
		/// About is read-only and returns a string from the COM object. It is separate from the
		/// AboutBox method registered in the constructor.
		/// </summary>
		[DispId(87)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string About {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("About", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.About;
			}
		}
		[DispId(88)]
		[Bindable(BindableSupport.Yes)]
		[ComAliasName("System.UInt32")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual Color BorderGrayAreaColor {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("BorderGrayAreaColor", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return GetColorFromOleColor(ocx.BorderGrayAreaColor);
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("BorderGrayAreaColor", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.BorderGrayAreaColor = GetOleColorFromColor(value);
			}
		}
		/// <summary>
		/// AllowModifiedFlag is a plain boolean forward.
		/// </summary>
		[DispId(89)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool AllowModifiedFlag {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("AllowModifiedFlag", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.AllowModifiedFlag;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("AllowModifiedFlag", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.AllowModifiedFlag = value;
			}
		}
		/// <summary>
		/// From here on the DispIds are not in numeric order (93, then 100, then 96 to 99, then
		/// 94), so match a property to the COM interface by its DispId attribute rather than by its
		/// position in the file.
		/// </summary>
		[DispId(93)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool ThreeDOnFocusInvert {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ThreeDOnFocusInvert", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ThreeDOnFocusInvert;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ThreeDOnFocusInvert", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ThreeDOnFocusInvert = value;
			}
		}
		/// <summary>
		/// ThreeDFrameColor converts through the OLE color helpers, like the other frame and border
		/// colors.
		/// </summary>
		[DispId(100)]
		[Bindable(BindableSupport.Yes)]
		[ComAliasName("System.UInt32")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual Color ThreeDFrameColor {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ThreeDFrameColor", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return GetColorFromOleColor(ocx.ThreeDFrameColor);
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ThreeDFrameColor", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ThreeDFrameColor = GetOleColorFromColor(value);
			}
		}
		/// <summary>
		/// Appearance and BorderDropShadow carry EditLib enums. BorderDropShadowColor and
		/// BorderDropShadowWidth, after them, convert a color and pass a short.
		/// </summary>
		[DispId(96)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual EditLib.AppearanceConstants Appearance {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("Appearance", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Appearance;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("Appearance", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.Appearance = value;
			}
		}
		[DispId(97)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual EditLib.BorderDropShadowConstants BorderDropShadow {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("BorderDropShadow", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.BorderDropShadow;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("BorderDropShadow", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.BorderDropShadow = value;
			}
		}
		[DispId(98)]
		[Bindable(BindableSupport.Yes)]
		[ComAliasName("System.UInt32")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual Color BorderDropShadowColor {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("BorderDropShadowColor", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return GetColorFromOleColor(ocx.BorderDropShadowColor);
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("BorderDropShadowColor", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.BorderDropShadowColor = GetOleColorFromColor(value);
			}
		}
		[DispId(99)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short BorderDropShadowWidth {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("BorderDropShadowWidth", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.BorderDropShadowWidth;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("BorderDropShadowWidth", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.BorderDropShadowWidth = value;
			}
		}
		/// <summary>
		/// fpBoundVal is the only property marked BindableSupport.Default rather than Yes; its
		/// getter and setter still forward a string as the rest do.
		/// </summary>
		[DispId(94)]
		[Bindable(BindableSupport.Default)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string fpBoundVal {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("fpBoundVal", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.fpBoundVal;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("fpBoundVal", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.fpBoundVal = value;
			}
		}
		/// <summary>
		/// ButtonColor converts like the other colors; AutoMenu and ButtonAlign, after it, are
		/// direct forwards.
		/// </summary>
		[DispId(101)]
		[Bindable(BindableSupport.Yes)]
		[ComAliasName("System.UInt32")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual Color ButtonColor {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ButtonColor", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return GetColorFromOleColor(ocx.ButtonColor);
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ButtonColor", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ButtonColor = GetOleColorFromColor(value);
			}
		}
		[DispId(102)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool AutoMenu {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("AutoMenu", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.AutoMenu;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("AutoMenu", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.AutoMenu = value;
			}
		}
		[DispId(103)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual EditLib.ButtonAlignConstants ButtonAlign {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ButtonAlign", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ButtonAlign;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("ButtonAlign", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ButtonAlign = value;
			}
		}
		/// <summary>
		/// The single-attribute font properties, from FontName to FontSize, write to the COM object
		/// directly and, unlike the Font property, leave base.Font alone. While ocx is attached,
		/// Font reads back through ocx, so a change made here appears there only through the COM
		/// object.
		/// </summary>
		[DispId(113)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string FontName {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("FontName", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.FontName;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("FontName", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.FontName = value;
			}
		}
		[DispId(114)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool FontBold {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("FontBold", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.FontBold;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("FontBold", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.FontBold = value;
			}
		}
		[DispId(115)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool FontItalic {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("FontItalic", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.FontItalic;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("FontItalic", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.FontItalic = value;
			}
		}
		[DispId(116)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool FontStrikethru {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("FontStrikethru", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.FontStrikethru;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("FontStrikethru", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.FontStrikethru = value;
			}
		}
		[DispId(117)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool FontUnderline {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("FontUnderline", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.FontUnderline;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("FontUnderline", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.FontUnderline = value;
			}
		}
		/// <summary>
		/// FontSize is a float, so point sizes with fractions pass through as single-precision
		/// values.
		/// </summary>
		[DispId(118)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual float FontSize {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("FontSize", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.FontSize;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("FontSize", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.FontSize = value;
			}
		}
		/// <summary>
		/// OLEDropMode and OLEDragMode are forwarded as EditLib enums. The OLEDrag method below is
		/// a separate call.
		/// </summary>
		[DispId(120)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual EditLib.OLEDropModeConstants OLEDropMode {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("OLEDropMode", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.OLEDropMode;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("OLEDropMode", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.OLEDropMode = value;
			}
		}
		[DispId(122)]
		[Bindable(BindableSupport.Yes)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual EditLib.OLEDragModeConstants OLEDragMode {
			get {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("OLEDragMode", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.OLEDragMode;
			}
			set {
				if (ocx == null) {
					throw new AxHost.InvalidActiveXStateException("OLEDragMode", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.OLEDragMode = value;
			}
		}
		/// <summary>
		/// Each event below has explicit add and remove accessors marked Synchronized, which for an
		/// instance member locks on this object. Concurrent subscriptions therefore cannot
		/// overwrite each other's update to the backing field.
		/// </summary>
		public event _DfpCurrency_OLEStartDragEventHandler OLEStartDrag {
			[MethodImpl(MethodImplOptions.Synchronized)]
			add {
				// Delegate.Combine treats a null field as empty. Combine(null, h1) returns h1, and
				// a second add gives a list of h1 then h2, invoked in that order.
				oleStartDragHandler = (_DfpCurrency_OLEStartDragEventHandler)Delegate.Combine(oleStartDragHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove {
				// Delegate.Remove takes out the last matching entry. Removing a handler that was
				// never added leaves the field unchanged, and removing the final one sets it back
				// to null.
				oleStartDragHandler = (_DfpCurrency_OLEStartDragEventHandler)Delegate.Remove(oleStartDragHandler, value);
			}
		}
		public event _DfpCurrency_OLESetDataEventHandler OLESetData {
			[MethodImpl(MethodImplOptions.Synchronized)]
			add {
				oleSetDataHandler = (_DfpCurrency_OLESetDataEventHandler)Delegate.Combine(oleSetDataHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove {
				oleSetDataHandler = (_DfpCurrency_OLESetDataEventHandler)Delegate.Remove(oleSetDataHandler, value);
			}
		}
		public event _DfpCurrency_OLEGiveFeedbackEventHandler OLEGiveFeedback {
			[MethodImpl(MethodImplOptions.Synchronized)]
			add {
				oleGiveFeedbackHandler = (_DfpCurrency_OLEGiveFeedbackEventHandler)Delegate.Combine(oleGiveFeedbackHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove {
				oleGiveFeedbackHandler = (_DfpCurrency_OLEGiveFeedbackEventHandler)Delegate.Remove(oleGiveFeedbackHandler, value);
			}
		}
		public event _DfpCurrency_OLEDragOverEventHandler OLEDragOver {
			[MethodImpl(MethodImplOptions.Synchronized)]
			add {
				oleDragOverHandler = (_DfpCurrency_OLEDragOverEventHandler)Delegate.Combine(oleDragOverHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove {
				oleDragOverHandler = (_DfpCurrency_OLEDragOverEventHandler)Delegate.Remove(oleDragOverHandler, value);
			}
		}
		public event _DfpCurrency_OLEDragDropEventHandler OLEDragDrop {
			[MethodImpl(MethodImplOptions.Synchronized)]
			add {
				oleDragDropHandler = (_DfpCurrency_OLEDragDropEventHandler)Delegate.Combine(oleDragDropHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove {
				oleDragDropHandler = (_DfpCurrency_OLEDragDropEventHandler)Delegate.Remove(oleDragDropHandler, value);
			}
		}
		public event _DfpCurrency_OLECompleteDragEventHandler OLECompleteDrag {
			[MethodImpl(MethodImplOptions.Synchronized)]
			add {
				oleCompleteDragHandler = (_DfpCurrency_OLECompleteDragEventHandler)Delegate.Combine(oleCompleteDragHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove {
				oleCompleteDragHandler = (_DfpCurrency_OLECompleteDragEventHandler)Delegate.Remove(oleCompleteDragHandler, value);
			}
		}
		/// <summary>
		/// MouseUpEvent is distinct from the inherited Control.MouseUp. A handler attached to
		/// MouseUp is not stored in mouseUpHandler and is not run by RaiseOnMouseUpEvent.
		/// </summary>
		public event _DfpCurrency_MouseUpEventHandler MouseUpEvent {
			[MethodImpl(MethodImplOptions.Synchronized)]
			add {
				mouseUpHandler = (_DfpCurrency_MouseUpEventHandler)Delegate.Combine(mouseUpHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove {
				mouseUpHandler = (_DfpCurrency_MouseUpEventHandler)Delegate.Remove(mouseUpHandler, value);
			}
		}
		public event _DfpCurrency_MouseMoveEventHandler MouseMoveEvent {
			[MethodImpl(MethodImplOptions.Synchronized)]
			add {
				mouseMoveHandler = (_DfpCurrency_MouseMoveEventHandler)Delegate.Combine(mouseMoveHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove {
				mouseMoveHandler = (_DfpCurrency_MouseMoveEventHandler)Delegate.Remove(mouseMoveHandler, value);
			}
		}
		public event _DfpCurrency_MouseDownEventHandler MouseDownEvent {
			[MethodImpl(MethodImplOptions.Synchronized)]
			add {
				mouseDownHandler = (_DfpCurrency_MouseDownEventHandler)Delegate.Combine(mouseDownHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove {
				mouseDownHandler = (_DfpCurrency_MouseDownEventHandler)Delegate.Remove(mouseDownHandler, value);
			}
		}
		/// <summary>
		/// Adding the same handler twice stores it twice, so it runs twice per raise until it has
		/// been removed twice.
		/// </summary>
		public event _DfpCurrency_KeyUpEventHandler KeyUpEvent {
			[MethodImpl(MethodImplOptions.Synchronized)]
			add {
				keyUpHandler = (_DfpCurrency_KeyUpEventHandler)Delegate.Combine(keyUpHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove {
				keyUpHandler = (_DfpCurrency_KeyUpEventHandler)Delegate.Remove(keyUpHandler, value);
			}
		}
		public event _DfpCurrency_KeyPressEventHandler KeyPressEvent {
			[MethodImpl(MethodImplOptions.Synchronized)]
			add {
				keyPressHandler = (_DfpCurrency_KeyPressEventHandler)Delegate.Combine(keyPressHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove {
				keyPressHandler = (_DfpCurrency_KeyPressEventHandler)Delegate.Remove(keyPressHandler, value);
			}
		}
		public event _DfpCurrency_KeyDownEventHandler KeyDownEvent {
			[MethodImpl(MethodImplOptions.Synchronized)]
			add {
				keyDownHandler = (_DfpCurrency_KeyDownEventHandler)Delegate.Combine(keyDownHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove {
				keyDownHandler = (_DfpCurrency_KeyDownEventHandler)Delegate.Remove(keyDownHandler, value);
			}
		}
		/// <summary>
		/// UserError and InvalidData subscribers receive the generated argument objects exactly as
		/// passed to RaiseOnUserError and RaiseOnInvalidData.
		/// </summary>
		public event _DfpCurrency_UserErrorEventHandler UserError {
			[MethodImpl(MethodImplOptions.Synchronized)]
			add {
				userErrorHandler = (_DfpCurrency_UserErrorEventHandler)Delegate.Combine(userErrorHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove {
				userErrorHandler = (_DfpCurrency_UserErrorEventHandler)Delegate.Remove(userErrorHandler, value);
			}
		}
		public event _DfpCurrency_InvalidDataEventHandler InvalidData {
			[MethodImpl(MethodImplOptions.Synchronized)]
			add {
				invalidDataHandler = (_DfpCurrency_InvalidDataEventHandler)Delegate.Combine(invalidDataHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove {
				invalidDataHandler = (_DfpCurrency_InvalidDataEventHandler)Delegate.Remove(invalidDataHandler, value);
			}
		}
		public event _DfpCurrency_DblClickEventHandler DblClick {
			[MethodImpl(MethodImplOptions.Synchronized)]
			add {
				dblClickHandler = (_DfpCurrency_DblClickEventHandler)Delegate.Combine(dblClickHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove {
				dblClickHandler = (_DfpCurrency_DblClickEventHandler)Delegate.Remove(dblClickHandler, value);
			}
		}
		/// <summary>
		/// ClickEvent, like the mouse and key events, is separate from the inherited Control.Click;
		/// DblClick has no suffix and is likewise a separate list.
		/// </summary>
		public event _DfpCurrency_ClickEventHandler ClickEvent {
			[MethodImpl(MethodImplOptions.Synchronized)]
			add {
				clickHandler = (_DfpCurrency_ClickEventHandler)Delegate.Combine(clickHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove {
				clickHandler = (_DfpCurrency_ClickEventHandler)Delegate.Remove(clickHandler, value);
			}
		}
		public event _DfpCurrency_ChangeModeEventHandler ChangeMode {
			[MethodImpl(MethodImplOptions.Synchronized)]
			add {
				changeModeHandler = (_DfpCurrency_ChangeModeEventHandler)Delegate.Combine(changeModeHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove {
				changeModeHandler = (_DfpCurrency_ChangeModeEventHandler)Delegate.Remove(changeModeHandler, value);
			}
		}
		/// <summary>
		/// ButtonHit and ChangeMode follow the same locked add and remove pattern, each with its
		/// own field.
		/// </summary>
		public event _DfpCurrency_ButtonHitEventHandler ButtonHit {
			[MethodImpl(MethodImplOptions.Synchronized)]
			add {
				buttonHitHandler = (_DfpCurrency_ButtonHitEventHandler)Delegate.Combine(buttonHitHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove {
				buttonHitHandler = (_DfpCurrency_ButtonHitEventHandler)Delegate.Remove(buttonHitHandler, value);
			}
		}
		/// <summary>
		/// Advance is the class's DefaultEvent, so it is the event the designer offers first for
		/// this control.
		/// </summary>
		public event _DfpCurrency_AdvanceEventHandler Advance {
			[MethodImpl(MethodImplOptions.Synchronized)]
			add {
				advanceHandler = (_DfpCurrency_AdvanceEventHandler)Delegate.Combine(advanceHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove {
				advanceHandler = (_DfpCurrency_AdvanceEventHandler)Delegate.Remove(advanceHandler, value);
			}
		}
		/// <summary>
		/// Change follows the same Synchronized pattern but stores a plain EventHandler.
		/// </summary>
		public event EventHandler Change {
			[MethodImpl(MethodImplOptions.Synchronized)]
			add {
				changeHandler = (EventHandler)Delegate.Combine(changeHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove {
				changeHandler = (EventHandler)Delegate.Remove(changeHandler, value);
			}
		}
		/// <summary>
		/// OLEDrag forwards straight to the COM method. Like every method here, it refuses to run
		/// without ocx and reports MethodInvoke as the kind of access that failed.
		/// </summary>
		public virtual void OLEDrag() {
			if (ocx == null) {
				throw new AxHost.InvalidActiveXStateException("OLEDrag", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.OLEDrag();
		}

		/// <summary>
		/// AboutBox is also the target of the delegate registered in the constructor, so the
		/// design-time About command ends up here and needs ocx attached.
		/// </summary>
		public  virtual void AboutBox() {
			if (ocx == null) {
				throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.AboutBox();
		}

		/// <summary>
		/// DoubleValue asks the COM object for its value as a double, the numeric view alongside
		/// the string Value property. Any failure comes from the COM call itself; this method adds
		/// no conversion.
		/// </summary>
		public  virtual double DoubleValue() {
			if (ocx == null) {
				throw new AxHost.InvalidActiveXStateException("DoubleValue", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.DoubleValue();
		}

		/// <summary>
		/// AxHost calls this to connect events. The multicaster is constructed with this wrapper,
		/// and the cookie registers it on the COM object for the _DfpCurrency interface. The empty
		/// catch swallows any failure, so events then never arrive, no error is reported, and
		/// cookie may stay null.
		/// </summary>
		protected override void CreateSink()  {
			//create the event listener for the control
			try {
				eventMulticaster = new AxfpCurrencyEventMulticaster(this);
				// The connection needs ocx to be the attached COM object. If AttachInterfaces left
				// ocx null, the connection cannot be made here and the catch leaves cookie null.
				cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(EditLib._DfpCurrency));
			}
			catch(Exception ) {
			}
		}
		
		/// <summary>
		/// Ends the event connection. If CreateSink never set cookie, calling Disconnect on null
		/// throws NullReferenceException, which the empty catch turns into a no-op; other
		/// Disconnect failures are silenced the same way.
		/// </summary>
		protected override void DetachSink() {
			try {
				cookie.Disconnect();
			}
			catch(Exception ) {
			}
		}

		/// <summary>
		/// AxHost calls this once the COM object exists. GetOcx returns the object and the cast
		/// gives typed access through IfpCurrency; a failed cast is caught and leaves ocx null,
		/// which makes every forwarding member throw.
		/// </summary>
		protected override void  AttachInterfaces() {
			try {
				ocx = (EditLib.IfpCurrency)GetOcx();
			}
			catch(Exception ) {
			}
		}

		/// <summary>
		/// The RaiseOn methods are internal, and nothing in this class calls them. Each checks its
		/// field for null and then invokes it with the sender and argument object it received,
		/// unchanged; sender is not replaced with this.
		/// </summary>
		internal void RaiseOnOLEStartDrag(object sender, _DfpCurrency_OLEStartDragEvent e){
			if (oleStartDragHandler != null)
				oleStartDragHandler(sender, e);
		}

		internal void RaiseOnOLESetData(object sender, _DfpCurrency_OLESetDataEvent e){
			if (oleSetDataHandler != null)
				oleSetDataHandler(sender, e);
		}

		internal void RaiseOnOLEGiveFeedback(object sender, _DfpCurrency_OLEGiveFeedbackEvent e){
			if (oleGiveFeedbackHandler != null)
				oleGiveFeedbackHandler(sender, e);
		}

		internal void RaiseOnOLEDragOver(object sender, _DfpCurrency_OLEDragOverEvent e){
			if (oleDragOverHandler != null)
				oleDragOverHandler(sender, e);
		}

		internal void RaiseOnOLEDragDrop(object sender, _DfpCurrency_OLEDragDropEvent e){
			if (oleDragDropHandler != null)
				oleDragDropHandler(sender, e);
		}

		internal void RaiseOnOLECompleteDrag(object sender, _DfpCurrency_OLECompleteDragEvent e){
			if (oleCompleteDragHandler != null)
				oleCompleteDragHandler(sender, e);
		}

		/// <summary>
		/// If a subscriber throws, the remaining handlers in the invocation list do not run, and
		/// the exception propagates to whoever called the RaiseOn method.
		/// </summary>
		internal void RaiseOnMouseUpEvent(object sender, _DfpCurrency_MouseUpEvent e){
			if (mouseUpHandler != null)
				mouseUpHandler(sender, e);
		}

		internal void RaiseOnMouseMoveEvent(object sender, _DfpCurrency_MouseMoveEvent e){
			if (mouseMoveHandler != null)
				mouseMoveHandler(sender, e);
		}

		internal void RaiseOnMouseDownEvent(object sender, _DfpCurrency_MouseDownEvent e){
			if (mouseDownHandler != null)
				mouseDownHandler(sender, e);
		}

		internal void RaiseOnKeyUpEvent(object sender, _DfpCurrency_KeyUpEvent e){
			if (keyUpHandler != null)
				keyUpHandler(sender, e);
		}

		internal void RaiseOnKeyPressEvent(object sender, _DfpCurrency_KeyPressEvent e){
			if (keyPressHandler != null)
				keyPressHandler(sender, e);
		}

		internal void RaiseOnKeyDownEvent(object sender, _DfpCurrency_KeyDownEvent e){
			if (keyDownHandler != null)
				keyDownHandler(sender, e);
		}

		/// <summary>
		/// UserError is raised only when a RaiseOn call comes in; this wrapper never raises it on
		/// its own from property setters.
		/// </summary>
		internal void RaiseOnUserError(object sender, _DfpCurrency_UserErrorEvent e){
			if (userErrorHandler != null)
				userErrorHandler(sender, e);
		}

		internal void RaiseOnInvalidData(object sender, _DfpCurrency_InvalidDataEvent e){
			if (invalidDataHandler != null)
				invalidDataHandler(sender, e);
		}

		internal void RaiseOnDblClick(object sender, _DfpCurrency_DblClickEvent e){
			if (dblClickHandler != null)
				dblClickHandler(sender, e);
		}

		internal void RaiseOnClickEvent(object sender, _DfpCurrency_ClickEvent e){
			if (clickHandler != null)
				clickHandler(sender, e);
		}

		internal void RaiseOnChangeMode(object sender, _DfpCurrency_ChangeModeEvent e){
			if (changeModeHandler != null)
				changeModeHandler(sender, e);
		}

		internal void RaiseOnButtonHit(object sender, _DfpCurrency_ButtonHitEvent e){
			if (buttonHitHandler != null)
				buttonHitHandler(sender, e);
		}

		/// <summary>
		/// Advance goes to its subscribers through the same null check and direct invocation as
		/// every other event.
		/// </summary>
		internal void RaiseOnAdvance(object sender, _DfpCurrency_AdvanceEvent e){
			if (advanceHandler != null)
				advanceHandler(sender, e);
		}

		/// <summary>
		/// RaiseOnChange passes its EventArgs through as given, so subscribers see whatever object
		/// the caller supplied.
		/// </summary>
		internal void RaiseOnChange(object sender, EventArgs e){
			if (changeHandler != null)
				changeHandler(sender, e);
		}

	}
}
