/*
 * Wraps a COM edit control, identified by a fixed CLSID, as a Windows Forms control built on
 * AxHost. AxHost calls AttachInterfaces once the COM object exists, which stores a typed reference
 * in the ocx field, and every property and method then forwards to that reference. Most members
 * throw InvalidActiveXStateException while ocx is null, whereas Text, Enabled and Font fall back
 * to values AxHost keeps itself. Colors, pictures and fonts pass through AxHost's converters
 * between their .NET and OLE forms. CreateSink links an event multicaster to the control's
 * _DfpText event interface, DetachSink breaks that link, and the internal Raise methods turn
 * incoming notifications into the public events declared here.
 */
namespace AxEditLib {


	using System;
	using System.Drawing;
	using System.Windows.Forms;
	using System.Runtime.InteropServices;
	using System.ComponentModel;
	
	
	/// <summary>
	/// The CLSID in this attribute must match the string given to the base constructor below.
	/// DefaultEvent makes Advance the event a designer wires up on double-click, and
	/// DefaultProperty makes Text the property the property grid selects first.
	/// </summary>
	[DefaultProperty("Text"), ClsidAttribute("{5f3eec30-022a-11d2-880d-0000c0e5948c}"), DesignTimeVisible(true), DefaultEvent("Advance")]
	public class AxfpText : AxHost {

		/// <summary>
		/// Typed reference to the live COM control. It is null until AttachInterfaces succeeds, and
		/// it stays null if GetOcx or the cast there throws, because that exception is absorbed.
		/// Almost every member below tests it before use.
		/// </summary>
		private EditLib.IfpText ocx;
		/// <summary>
		/// Sink object that receives the control's outgoing event calls. It is built in CreateSink
		/// and handed this control, which gives it a route to the internal Raise methods declared
		/// at the end.
		/// </summary>
		private AxfpTextEventMulticaster eventMulticaster;
		/// <summary>
		/// Handle to the connection-point link made in CreateSink, kept so DetachSink can break
		/// that link later. It stays null if CreateSink's try block fails before the assignment.
		/// </summary>
		private AxHost.ConnectionPointCookie cookie;
		/// <summary>
		/// Events for the control's drag-and-drop, mouse, key, validation, mode, button and advance
		/// notifications. Each has its own delegate type, and its argument class carries the values
		/// the COM control sent with the notification.
		/// </summary>
		public event _DfpText_OLEStartDragEventHandler OLEStartDrag;
		public event _DfpText_OLESetDataEventHandler OLESetData;
		public event _DfpText_OLEGiveFeedbackEventHandler OLEGiveFeedback;
		public event _DfpText_OLEDragOverEventHandler OLEDragOver;
		public event _DfpText_OLEDragDropEventHandler OLEDragDrop;
		public event _DfpText_OLECompleteDragEventHandler OLECompleteDrag;
		/// <summary>
		/// The Event suffix on these mouse and key events keeps them apart from Control's own
		/// MouseUp, MouseMove, MouseDown, KeyUp, KeyPress and KeyDown events. Those use different
		/// delegate types, so sharing a name would hide the inherited members.
		/// </summary>
		public event _DfpText_MouseUpEventHandler MouseUpEvent;
		public event _DfpText_MouseMoveEventHandler MouseMoveEvent;
		public event _DfpText_MouseDownEventHandler MouseDownEvent;
		public event _DfpText_KeyUpEventHandler KeyUpEvent;
		public event _DfpText_KeyPressEventHandler KeyPressEvent;
		public event _DfpText_KeyDownEventHandler KeyDownEvent;
		public event _DfpText_UserErrorEventHandler UserError;
		public event _DfpText_InvalidDataEventHandler InvalidData;
		public event _DfpText_DblClickEventHandler DblClick;
		/// <summary>
		/// ClickEvent avoids a clash with Control.Click in the same way. DblClick can keep its
		/// plain name because Control's event is called DoubleClick.
		/// </summary>
		public event _DfpText_ClickEventHandler ClickEvent;
		public event _DfpText_ChangeModeEventHandler ChangeMode;
		public event _DfpText_ButtonHitEventHandler ButtonHit;
		public event _DfpText_AdvanceEventHandler Advance;
		/// <summary>
		/// Uses the plain EventHandler type, so handlers get a bare EventArgs and must read any
		/// details, such as the new text, from the control's properties.
		/// </summary>
		public new event EventHandler Change;
	
		/// <summary>
		/// The CLSID string tells AxHost which COM class to create and site. SetAboutBoxDelegate
		/// registers AboutBox so that AxHost's About verb calls it; because AboutBox needs ocx, the
		/// verb only works once the control has been attached.
		/// </summary>
		public AxfpText() : base("5f3eec30-022a-11d2-880d-0000c0e5948c")
		{
			SetAboutBoxDelegate(new AxHost.AboutBoxDelegate(AboutBox));
		}
	
		/// <summary>
		/// Overrides Control.Text so data binding and the designer see the COM control's text. The
		/// getter reads from the COM object only when ocx exists and AxHost's PropsValid() reports
		/// that its properties can be read; otherwise it returns the copy held in base.Text.
		/// </summary>
		[DispIdAttribute(0), BrowsableAttribute(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public override string Text 
		{
			get 
			{
				if (ocx != null && PropsValid())
					return ocx.Text;
				return base.Text;
			}
			set 
			{
				// The managed copy is always written first, so a value set before the COM object
				// exists is what the getter returns later. The COM side also gets the value when
				// ocx is present. For example, setting Text to "abc" while ocx is null stores
				// "abc" in base.Text and throws nothing.
				base.Text = value;
				if (ocx != null)
					ocx.Text = value;
			}
		}
	
		/// <summary>
		/// Follows the same fallback pattern as Text under dispatch id -514, the standard OLE id
		/// for Enabled. base.Enabled is kept in step and is returned whenever ocx is null or
		/// PropsValid() is false.
		/// </summary>
		[DispIdAttribute(-514), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true), BrowsableAttribute(true)]
		public override bool Enabled 
		{
			get 
			{
				if (ocx != null && PropsValid())
					return ocx.Enabled;
				return base.Enabled;
			}
			set 
			{
				// Setting base.Enabled first keeps the Windows Forms enabled state, which decides
				// whether this control can take focus, consistent with what is then sent to the
				// COM control.
				base.Enabled = value;
				if (ocx != null)
					ocx.Enabled = value;
			}
		}
	
		/// <summary>
		/// Converts between a .NET Image and the OLE picture the control stores. The getter passes
		/// ocx.MouseIcon through GetPictureFromIPicture, and the setter wraps the image with
		/// GetIPictureFromPicture and casts it to stdole.IPictureDisp, the type the COM property
		/// uses.
		/// </summary>
		[DispIdAttribute(-522), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true), ComAliasName("stdole.IPictureDisp")]
		public virtual Image MouseIcon 
		{
			get 
			{
				// Unlike Text and Enabled, this property has no cached fallback. With no COM
				// object, both accessors throw InvalidActiveXStateException naming the property
				// and whether a get or a set was attempted.
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("MouseIcon", AxHost.ActiveXInvokeKind.PropertyGet);
				return GetPictureFromIPicture(ocx.MouseIcon);
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("MouseIcon", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.MouseIcon = (stdole.IPictureDisp)GetIPictureFromPicture(value);
			}
		}
	
		/// <summary>
		/// The enum passes straight through without conversion because the EditLib enum type is the
		/// one the COM interface itself declares.
		/// </summary>
		[DispIdAttribute(-521), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual  EditLib.MousePointerConstants MousePointer 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("MousePointer", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.MousePointer ;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("MousePointer", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.MousePointer  = value;
			}
		}
	
		/// <summary>
		/// Follows the Text pattern, with AxHost converting between System.Drawing.Font and the OLE
		/// IFontDisp in each direction. When ocx is null or PropsValid() is false, the getter
		/// returns base.Font, which Windows Forms may inherit from the parent control.
		/// </summary>
		[DispIdAttribute(-512), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true), ComAliasName("stdole.IFontDisp"), BrowsableAttribute(true)]
		public override Font Font 
		{
			get 
			{
				if (ocx != null && PropsValid())
					return GetFontFromIFont(ocx.Font);
				return base.Font;
			}
			set 
			{
				// base.Font is assigned before the conversion so the managed side holds the value
				// even when ocx is absent. The COM side then receives a new IFontDisp built from
				// that same Font.
				base.Font = value;
				if (ocx != null)
					ocx.Font = (stdole.IFontDisp)GetIFontFromFont(value);
			}
		}
	
		/// <summary>
		/// Declared virtual rather than override, so it hides the non-virtual Control.TabStop
		/// instead of replacing it. Code that holds the control as a Control reads the Windows
		/// Forms flag, while code typed as AxfpText reaches the COM property.
		/// </summary>
		[DispIdAttribute(-516), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true), BrowsableAttribute(true)]
		public virtual bool TabStop 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("TabStop", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.TabStop;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("TabStop", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.TabStop = value;
			}
		}
	
		/// <summary>
		/// Read-only window handle as reported by the COM control, returned as a 32-bit int. It is
		/// separate from the Handle property AxHost inherits from Control, and Browsable(false)
		/// hides it from the property grid.
		/// </summary>
		[DispIdAttribute(-515), ComAliasName("System.Int32"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true), BrowsableAttribute(false)]
		public virtual int hWnd 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("hWnd", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.hWnd;
			}
		}
	
		/// <summary>
		/// Exposes the COM control's BackColor under a different name so that Control.BackColor
		/// keeps its Windows Forms meaning. The OLE color arrives as a uint and
		/// GetColorFromOleColor turns it into a Color.
		/// </summary>
		[DispIdAttribute(7), ComAliasName("System.UInt32"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual System.Drawing.Color CtlBackColor 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("CtlBackColor", AxHost.ActiveXInvokeKind.PropertyGet);
				return GetColorFromOleColor(ocx.BackColor);
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("CtlBackColor", AxHost.ActiveXInvokeKind.PropertySet);
				// GetOleColorFromColor produces the COLORREF layout 0x00BBGGRR. For example,
				// Color.FromArgb(0x12, 0x34, 0x56) becomes 0x00563412, and the alpha channel is
				// not carried into the value.
				ocx.BackColor = (uint)GetOleColorFromColor(value);
			}
		}
	
		/// <summary>
		/// Uses the same conversion as CtlBackColor, but for the foreground color. The Ctl prefix
		/// stops it from colliding with Control.ForeColor.
		/// </summary>
		[DispIdAttribute(8), ComAliasName("System.UInt32"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual System.Drawing.Color CtlForeColor 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("CtlForeColor", AxHost.ActiveXInvokeKind.PropertyGet);
				return GetColorFromOleColor(ocx.ForeColor);
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("CtlForeColor", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.ForeColor = (uint)GetOleColorFromColor(value);
			}
		}
	
		/// <summary>
		/// The ThreeDInside members form a set: style, highlight color, shadow color and width,
		/// under dispatch ids 9 to 12. Each one forwards to the like-named COM property after the
		/// usual ocx null check.
		/// </summary>
		[DispIdAttribute(9), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual  EditLib.ThreeDStylesConstants ThreeDInsideStyle 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ThreeDInsideStyle", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.ThreeDInsideStyle ;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ThreeDInsideStyle", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.ThreeDInsideStyle  = value;
			}
		}
	
		/// <summary>
		/// Every color property in this class uses the same pair of AxHost converters: uint to
		/// Color on read, and Color to uint on write.
		/// </summary>
		[DispIdAttribute(10), ComAliasName("System.UInt32"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual System.Drawing.Color ThreeDInsideHighlightColor 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ThreeDInsideHighlightColor", AxHost.ActiveXInvokeKind.PropertyGet);
				return GetColorFromOleColor(ocx.ThreeDInsideHighlightColor);
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ThreeDInsideHighlightColor", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.ThreeDInsideHighlightColor = (uint)GetOleColorFromColor(value);
			}
		}
	
		[DispIdAttribute(11), ComAliasName("System.UInt32"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual System.Drawing.Color ThreeDInsideShadowColor 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ThreeDInsideShadowColor", AxHost.ActiveXInvokeKind.PropertyGet);
				return GetColorFromOleColor(ocx.ThreeDInsideShadowColor);
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ThreeDInsideShadowColor", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.ThreeDInsideShadowColor = (uint)GetOleColorFromColor(value);
			}
		}
	
		/// <summary>
		/// Width is a 16-bit short, so any int value held in a variable needs an explicit cast, and
		/// widths above 32767 cannot be expressed.
		/// </summary>
		[DispIdAttribute(12), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual System.Int16 ThreeDInsideWidth 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ThreeDInsideWidth", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.ThreeDInsideWidth;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ThreeDInsideWidth", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.ThreeDInsideWidth = value;
			}
		}
	
		/// <summary>
		/// The outside-frame set mirrors the inside one, using dispatch ids 13 to 16 in place of 9
		/// to 12.
		/// </summary>
		[DispIdAttribute(13), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual  EditLib.ThreeDStylesConstants ThreeDOutsideStyle 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ThreeDOutsideStyle", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.ThreeDOutsideStyle ;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ThreeDOutsideStyle", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.ThreeDOutsideStyle  = value;
			}
		}
	
		[DispIdAttribute(14), ComAliasName("System.UInt32"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual System.Drawing.Color ThreeDOutsideHighlightColor 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ThreeDOutsideHighlightColor", AxHost.ActiveXInvokeKind.PropertyGet);
				return GetColorFromOleColor(ocx.ThreeDOutsideHighlightColor);
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ThreeDOutsideHighlightColor", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.ThreeDOutsideHighlightColor = (uint)GetOleColorFromColor(value);
			}
		}
	
		[DispIdAttribute(15), ComAliasName("System.UInt32"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual System.Drawing.Color ThreeDOutsideShadowColor 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ThreeDOutsideShadowColor", AxHost.ActiveXInvokeKind.PropertyGet);
				return GetColorFromOleColor(ocx.ThreeDOutsideShadowColor);
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ThreeDOutsideShadowColor", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.ThreeDOutsideShadowColor = (uint)GetOleColorFromColor(value);
			}
		}
	
		[DispIdAttribute(16), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual System.Int16 ThreeDOutsideWidth 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ThreeDOutsideWidth", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.ThreeDOutsideWidth;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ThreeDOutsideWidth", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.ThreeDOutsideWidth = value;
			}
		}
	
		/// <summary>
		/// Frame width is another short passed through unchanged. Its related color,
		/// ThreeDFrameColor, appears much further down under dispatch id 92.
		/// </summary>
		[DispIdAttribute(17), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual System.Int16 ThreeDFrameWidth 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ThreeDFrameWidth", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.ThreeDFrameWidth;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ThreeDFrameWidth", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.ThreeDFrameWidth = value;
			}
		}
	
		/// <summary>
		/// Typed as the EditLib BorderStyleConstants enum, not the Windows Forms BorderStyle enum,
		/// so values must come from EditLib.
		/// </summary>
		[DispIdAttribute(18), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual  EditLib.BorderStyleConstants BorderStyle 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("BorderStyle", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.BorderStyle ;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("BorderStyle", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.BorderStyle  = value;
			}
		}
	
		/// <summary>
		/// Border color uses the standard OLE color conversion. Its neighbours BorderWidth and
		/// BorderGrayAreaColor style other parts of the same border.
		/// </summary>
		[DispIdAttribute(19), ComAliasName("System.UInt32"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual System.Drawing.Color BorderColor 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("BorderColor", AxHost.ActiveXInvokeKind.PropertyGet);
				return GetColorFromOleColor(ocx.BorderColor);
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("BorderColor", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.BorderColor = (uint)GetOleColorFromColor(value);
			}
		}
	
		[DispIdAttribute(20), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual System.Int16 BorderWidth 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("BorderWidth", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.BorderWidth;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("BorderWidth", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.BorderWidth = value;
			}
		}
	
		/// <summary>
		/// The Button members under dispatch ids 21 to 29, together with ButtonDefaultAction,
		/// ButtonColor and ButtonAlign further down, all pass their values through unchanged. This
		/// wrapper checks no relationship between them, such as ButtonMin not exceeding ButtonMax.
		/// </summary>
		[DispIdAttribute(21), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual bool ButtonDisable 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ButtonDisable", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.ButtonDisable;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ButtonDisable", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.ButtonDisable = value;
			}
		}
	
		[DispIdAttribute(22), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual bool ButtonHide 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ButtonHide", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.ButtonHide;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ButtonHide", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.ButtonHide = value;
			}
		}
	
		/// <summary>
		/// ButtonIncrement, ButtonIndex, ButtonMin and ButtonMax are all shorts. For example, a
		/// step of 5 between 0 and 100 fits easily, but a limit of 40000 does not.
		/// </summary>
		[DispIdAttribute(23), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual System.Int16 ButtonIncrement 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ButtonIncrement", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.ButtonIncrement;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ButtonIncrement", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.ButtonIncrement = value;
			}
		}
	
		[DispIdAttribute(24), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual System.Int16 ButtonIndex 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ButtonIndex", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.ButtonIndex;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ButtonIndex", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.ButtonIndex = value;
			}
		}
	
		[DispIdAttribute(25), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual System.Int16 ButtonMin 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ButtonMin", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.ButtonMin;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ButtonMin", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.ButtonMin = value;
			}
		}
	
		[DispIdAttribute(26), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual System.Int16 ButtonMax 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ButtonMax", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.ButtonMax;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ButtonMax", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.ButtonMax = value;
			}
		}
	
		[DispIdAttribute(27), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual  EditLib.ButtonStyleConstants ButtonStyle 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ButtonStyle", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.ButtonStyle ;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ButtonStyle", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.ButtonStyle  = value;
			}
		}
	
		[DispIdAttribute(28), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual System.Int16 ButtonWidth 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ButtonWidth", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.ButtonWidth;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ButtonWidth", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.ButtonWidth = value;
			}
		}
	
		/// <summary>
		/// A plain bool relayed to the COM control, read back from it on every get, with nothing
		/// stored in this wrapper.
		/// </summary>
		[DispIdAttribute(29), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual bool ButtonWrap 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ButtonWrap", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.ButtonWrap;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ButtonWrap", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.ButtonWrap = value;
			}
		}
	
		/// <summary>
		/// Two focus-time display flags, OnFocusInvert3D and OnFocusShadow, each relayed directly
		/// to the control. ThreeDOnFocusInvert under dispatch id 85 is a separate property with its
		/// own COM value.
		/// </summary>
		[DispIdAttribute(30), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual bool OnFocusInvert3D 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("OnFocusInvert3D", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.OnFocusInvert3D;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("OnFocusInvert3D", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.OnFocusInvert3D = value;
			}
		}
	
		[DispIdAttribute(31), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual bool OnFocusShadow 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("OnFocusShadow", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.OnFocusShadow;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("OnFocusShadow", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.OnFocusShadow = value;
			}
		}
	
		/// <summary>
		/// The drop-shadow color and its width under dispatch id 33 go together. They are distinct
		/// from BorderDropShadowColor and BorderDropShadowWidth further down, which have their own
		/// dispatch ids.
		/// </summary>
		[DispIdAttribute(32), ComAliasName("System.UInt32"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual System.Drawing.Color DropShadowColor 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("DropShadowColor", AxHost.ActiveXInvokeKind.PropertyGet);
				return GetColorFromOleColor(ocx.DropShadowColor);
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("DropShadowColor", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.DropShadowColor = (uint)GetOleColorFromColor(value);
			}
		}
	
		[DispIdAttribute(33), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual System.Int16 DropShadowWidth 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("DropShadowWidth", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.DropShadowWidth;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("DropShadowWidth", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.DropShadowWidth = value;
			}
		}
	
		/// <summary>
		/// Selects the three-dimensional text style from EditLib's ThreeDTextConstants. The
		/// highlight color, shadow color and offset that follow are separate COM properties.
		/// </summary>
		[DispIdAttribute(34), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual  EditLib.ThreeDTextConstants ThreeDText 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ThreeDText", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.ThreeDText ;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ThreeDText", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.ThreeDText  = value;
			}
		}
	
		[DispIdAttribute(35), ComAliasName("System.UInt32"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual System.Drawing.Color ThreeDTextHighlightColor 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ThreeDTextHighlightColor", AxHost.ActiveXInvokeKind.PropertyGet);
				return GetColorFromOleColor(ocx.ThreeDTextHighlightColor);
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ThreeDTextHighlightColor", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.ThreeDTextHighlightColor = (uint)GetOleColorFromColor(value);
			}
		}
	
		[DispIdAttribute(36), ComAliasName("System.UInt32"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual System.Drawing.Color ThreeDTextShadowColor 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ThreeDTextShadowColor", AxHost.ActiveXInvokeKind.PropertyGet);
				return GetColorFromOleColor(ocx.ThreeDTextShadowColor);
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ThreeDTextShadowColor", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.ThreeDTextShadowColor = (uint)GetOleColorFromColor(value);
			}
		}
	
		/// <summary>
		/// The text offset is a short like the other width and offset values, so it must fit in 16
		/// bits.
		/// </summary>
		[DispIdAttribute(37), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual System.Int16 ThreeDTextOffset 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ThreeDTextOffset", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.ThreeDTextOffset;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ThreeDTextOffset", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.ThreeDTextOffset = value;
			}
		}
	
		/// <summary>
		/// Write-only: there is no getter, so reading Action does not compile, and Browsable(false)
		/// keeps it out of the property grid. Assigning a value passes the short to the control
		/// unchanged.
		/// </summary>
		[DispIdAttribute(38), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BrowsableAttribute(false)]
		public virtual System.Int16 Action 
		{
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("Action", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.Action = value;
			}
		}
	
		/// <summary>
		/// Horizontal and vertical alignment use two separate EditLib enums, so a value from one
		/// cannot be assigned to the other without a cast.
		/// </summary>
		[DispIdAttribute(39), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual  EditLib.AlignTextHConstants AlignTextH 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("AlignTextH", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.AlignTextH ;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("AlignTextH", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.AlignTextH  = value;
			}
		}
	
		[DispIdAttribute(40), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual  EditLib.AlignTextVConstants AlignTextV 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("AlignTextV", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.AlignTextV ;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("AlignTextV", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.AlignTextV  = value;
			}
		}
	
		/// <summary>
		/// Pairs with the read-only IsNull further down. Both simply relay the control's own state,
		/// and this wrapper adds no logic of its own.
		/// </summary>
		[DispIdAttribute(41), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual bool AllowNull 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("AllowNull", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.AllowNull;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("AllowNull", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.AllowNull = value;
			}
		}
	
		/// <summary>
		/// An EditLib enum relayed unchanged. The wrapper does not validate the value, so any
		/// integer cast to the enum type is forwarded as is.
		/// </summary>
		[DispIdAttribute(42), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual  EditLib.NoSpecialKeysConstants NoSpecialKeys 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("NoSpecialKeys", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.NoSpecialKeys ;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("NoSpecialKeys", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.NoSpecialKeys  = value;
			}
		}
	
		[DispIdAttribute(43), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual bool AutoAdvance 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("AutoAdvance", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.AutoAdvance;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("AutoAdvance", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.AutoAdvance = value;
			}
		}
	
		[DispIdAttribute(44), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual bool AutoBeep 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("AutoBeep", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.AutoBeep;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("AutoBeep", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.AutoBeep = value;
			}
		}
	
		/// <summary>
		/// CaretInsert and CaretOverWrite share the CaretConstants type but are separate COM
		/// properties with their own dispatch ids, 45 and 46.
		/// </summary>
		[DispIdAttribute(45), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual  EditLib.CaretConstants CaretInsert 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("CaretInsert", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.CaretInsert ;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("CaretInsert", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.CaretInsert  = value;
			}
		}
	
		[DispIdAttribute(46), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual  EditLib.CaretConstants CaretOverWrite 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("CaretOverWrite", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.CaretOverWrite ;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("CaretOverWrite", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.CaretOverWrite  = value;
			}
		}
	
		/// <summary>
		/// CharPositionLeft, CharPositionRight and CurrentPosition are ints rather than the shorts
		/// used elsewhere. Each read asks the COM object again, so values can change between two
		/// reads.
		/// </summary>
		[DispIdAttribute(47), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual int CharPositionLeft 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("CharPositionLeft", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.CharPositionLeft;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("CharPositionLeft", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.CharPositionLeft = value;
			}
		}
	
		[DispIdAttribute(48), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual int CharPositionRight 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("CharPositionRight", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.CharPositionRight;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("CharPositionRight", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.CharPositionRight = value;
			}
		}
	
		[DispIdAttribute(49), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual int CurrentPosition 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("CurrentPosition", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.CurrentPosition;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("CurrentPosition", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.CurrentPosition = value;
			}
		}
	
		/// <summary>
		/// An EditLib enum relayed with the usual null check. A get and a set each make their own
		/// separate COM call.
		/// </summary>
		[DispIdAttribute(50), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual  EditLib.UserEntryConstants UserEntry 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("UserEntry", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.UserEntry ;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("UserEntry", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.UserEntry  = value;
			}
		}
	
		[DispIdAttribute(51), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual bool HideSelection 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("HideSelection", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.HideSelection;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("HideSelection", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.HideSelection = value;
			}
		}
	
		/// <summary>
		/// Color relayed through the OLE converters. It is one of the validation-related members,
		/// alongside InvalidOption, IsValid and the InvalidData event.
		/// </summary>
		[DispIdAttribute(52), ComAliasName("System.UInt32"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual System.Drawing.Color InvalidColor 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("InvalidColor", AxHost.ActiveXInvokeKind.PropertyGet);
				return GetColorFromOleColor(ocx.InvalidColor);
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("InvalidColor", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.InvalidColor = (uint)GetOleColorFromColor(value);
			}
		}
	
		[DispIdAttribute(53), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual  EditLib.InvalidOptionConstants InvalidOption 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("InvalidOption", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.InvalidOption ;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("InvalidOption", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.InvalidOption  = value;
			}
		}
	
		/// <summary>
		/// Read-only and evaluated by the COM object on each access. Nothing is cached here, so two
		/// reads can differ if the content changes between them.
		/// </summary>
		[DispIdAttribute(54), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual bool IsNull 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("IsNull", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.IsNull;
			}
		}
	
		/// <summary>
		/// Read-only like IsNull. The setter is absent, so assigning to IsValid does not compile.
		/// </summary>
		[DispIdAttribute(55), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual bool IsValid 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("IsValid", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.IsValid;
			}
		}
	
		/// <summary>
		/// The four margins, MarginLeft, MarginTop, MarginRight and MarginBottom, are independent
		/// shorts under dispatch ids 56 to 59, each sent in its own COM call.
		/// </summary>
		[DispIdAttribute(56), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual System.Int16 MarginLeft 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("MarginLeft", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.MarginLeft;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("MarginLeft", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.MarginLeft = value;
			}
		}
	
		[DispIdAttribute(57), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual System.Int16 MarginTop 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("MarginTop", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.MarginTop;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("MarginTop", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.MarginTop = value;
			}
		}
	
		[DispIdAttribute(58), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual System.Int16 MarginRight 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("MarginRight", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.MarginRight;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("MarginRight", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.MarginRight = value;
			}
		}
	
		[DispIdAttribute(59), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual System.Int16 MarginBottom 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("MarginBottom", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.MarginBottom;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("MarginBottom", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.MarginBottom = value;
			}
		}
	
		/// <summary>
		/// Color relayed through the OLE converters, as for the other color properties.
		/// </summary>
		[DispIdAttribute(60), ComAliasName("System.UInt32"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual System.Drawing.Color NullColor 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("NullColor", AxHost.ActiveXInvokeKind.PropertyGet);
				return GetColorFromOleColor(ocx.NullColor);
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("NullColor", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.NullColor = (uint)GetOleColorFromColor(value);
			}
		}
	
		/// <summary>
		/// OnFocusAlignH and OnFocusAlignV use enum types distinct from AlignTextH and AlignTextV,
		/// so the two pairs are not interchangeable.
		/// </summary>
		[DispIdAttribute(61), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual  EditLib.OnFocusAlignHConstants OnFocusAlignH 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("OnFocusAlignH", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.OnFocusAlignH ;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("OnFocusAlignH", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.OnFocusAlignH  = value;
			}
		}
	
		[DispIdAttribute(62), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual  EditLib.OnFocusAlignVConstants OnFocusAlignV 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("OnFocusAlignV", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.OnFocusAlignV ;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("OnFocusAlignV", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.OnFocusAlignV  = value;
			}
		}
	
		[DispIdAttribute(63), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual bool OnFocusNoSelect 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("OnFocusNoSelect", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.OnFocusNoSelect;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("OnFocusNoSelect", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.OnFocusNoSelect = value;
			}
		}
	
		[DispIdAttribute(64), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual  EditLib.OnFocusPositionConstants OnFocusPosition 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("OnFocusPosition", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.OnFocusPosition ;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("OnFocusPosition", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.OnFocusPosition  = value;
			}
		}
	
		/// <summary>
		/// SelLength, SelStart and SelText are each a separate COM call. When a selection is set in
		/// steps, each call acts on the state left by the one before it.
		/// </summary>
		[DispIdAttribute(65), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual int SelLength 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("SelLength", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.SelLength;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("SelLength", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.SelLength = value;
			}
		}
	
		[DispIdAttribute(66), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual int SelStart 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("SelStart", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.SelStart;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("SelStart", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.SelStart = value;
			}
		}
	
		/// <summary>
		/// The string goes to and comes from the COM control unchanged; this wrapper does no
		/// conversion or length check on it.
		/// </summary>
		[DispIdAttribute(67), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual string SelText 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("SelText", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.SelText;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("SelText", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.SelText = value;
			}
		}
	
		/// <summary>
		/// An EditLib enum relayed unchanged, with no conversion in either direction.
		/// </summary>
		[DispIdAttribute(68), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual  EditLib.ControlTypeConstants ControlType 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ControlType", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.ControlType ;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ControlType", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.ControlType  = value;
			}
		}
	
		[DispIdAttribute(69), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual bool ButtonDefaultAction 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ButtonDefaultAction", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.ButtonDefaultAction;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ButtonDefaultAction", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.ButtonDefaultAction = value;
			}
		}
	
		[DispIdAttribute(71), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual  EditLib.AutoCaseConstants AutoCase 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("AutoCase", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.AutoCase ;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("AutoCase", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.AutoCase  = value;
			}
		}
	
		/// <summary>
		/// String passed through without inspection; the wrapper does not parse or validate it.
		/// </summary>
		[DispIdAttribute(72), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual string CharValidationText 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("CharValidationText", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.CharValidationText;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("CharValidationText", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.CharValidationText = value;
			}
		}
	
		/// <summary>
		/// An int, unlike the many short-typed sizes. The value is relayed without any range check
		/// in this wrapper.
		/// </summary>
		[DispIdAttribute(73), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual int MaxLength 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("MaxLength", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.MaxLength;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("MaxLength", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.MaxLength = value;
			}
		}
	
		[DispIdAttribute(74), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual bool MultiLine 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("MultiLine", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.MultiLine;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("MultiLine", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.MultiLine = value;
			}
		}
	
		/// <summary>
		/// Typed as a string, not a char, because that is how the COM interface declares it. A
		/// caller passing a char must convert it to a string first.
		/// </summary>
		[DispIdAttribute(75), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual string PasswordChar 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("PasswordChar", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.PasswordChar;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("PasswordChar", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.PasswordChar = value;
			}
		}
	
		/// <summary>
		/// A float relayed unchanged. FontSize is the only other float property in this class.
		/// </summary>
		[DispIdAttribute(76), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual float IncHoriz 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("IncHoriz", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.IncHoriz;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("IncHoriz", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.IncHoriz = value;
			}
		}
	
		[DispIdAttribute(77), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual bool Redraw 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("Redraw", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Redraw;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("Redraw", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.Redraw = value;
			}
		}
	
		/// <summary>
		/// Read-only string that the COM control reports. It is separate from the AboutBox method
		/// further down.
		/// </summary>
		[DispIdAttribute(78), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual string About 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("About", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.About;
			}
		}
	
		[DispIdAttribute(79), ComAliasName("System.UInt32"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual System.Drawing.Color BorderGrayAreaColor 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("BorderGrayAreaColor", AxHost.ActiveXInvokeKind.PropertyGet);
				return GetColorFromOleColor(ocx.BorderGrayAreaColor);
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("BorderGrayAreaColor", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.BorderGrayAreaColor = (uint)GetOleColorFromColor(value);
			}
		}
	
		[DispIdAttribute(80), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual bool AllowModifiedFlag 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("AllowModifiedFlag", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.AllowModifiedFlag;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("AllowModifiedFlag", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.AllowModifiedFlag = value;
			}
		}
	
		[DispIdAttribute(81), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual bool NoPrefix 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("NoPrefix", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.NoPrefix;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("NoPrefix", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.NoPrefix = value;
			}
		}
	
		[DispIdAttribute(82), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual bool ScrollV 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ScrollV", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.ScrollV;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ScrollV", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.ScrollV = value;
			}
		}
	
		[DispIdAttribute(85), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual bool ThreeDOnFocusInvert 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ThreeDOnFocusInvert", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.ThreeDOnFocusInvert;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ThreeDOnFocusInvert", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.ThreeDOnFocusInvert = value;
			}
		}
	
		/// <summary>
		/// The only property whose Bindable attribute is BindableSupport.Default rather than true
		/// or Yes. Apart from that, it relays a string like the others.
		/// </summary>
		[DispIdAttribute(86), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(BindableSupport.Default)]
		public virtual string fpBoundVal 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("fpBoundVal", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.fpBoundVal;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("fpBoundVal", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.fpBoundVal = value;
			}
		}
	
		[DispIdAttribute(88), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual  EditLib.AppearanceConstants Appearance 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("Appearance", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Appearance ;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("Appearance", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.Appearance  = value;
			}
		}
	
		[DispIdAttribute(89), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual  EditLib.BorderDropShadowConstants BorderDropShadow 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("BorderDropShadow", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.BorderDropShadow ;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("BorderDropShadow", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.BorderDropShadow  = value;
			}
		}
	
		[DispIdAttribute(90), ComAliasName("System.UInt32"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual System.Drawing.Color BorderDropShadowColor 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("BorderDropShadowColor", AxHost.ActiveXInvokeKind.PropertyGet);
				return GetColorFromOleColor(ocx.BorderDropShadowColor);
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("BorderDropShadowColor", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.BorderDropShadowColor = (uint)GetOleColorFromColor(value);
			}
		}
	
		[DispIdAttribute(91), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual System.Int16 BorderDropShadowWidth 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("BorderDropShadowWidth", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.BorderDropShadowWidth;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("BorderDropShadowWidth", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.BorderDropShadowWidth = value;
			}
		}
	
		/// <summary>
		/// BindableSupport.Yes has the same meaning as the true used on the neighbouring
		/// properties.
		/// </summary>
		[DispIdAttribute(92), ComAliasName("System.UInt32"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(BindableSupport.Yes)]
		public virtual System.Drawing.Color ThreeDFrameColor 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ThreeDFrameColor", AxHost.ActiveXInvokeKind.PropertyGet);
				return GetColorFromOleColor(ocx.ThreeDFrameColor);
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ThreeDFrameColor", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.ThreeDFrameColor = (uint)GetOleColorFromColor(value);
			}
		}
	
		[DispIdAttribute(93), ComAliasName("System.UInt32"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual System.Drawing.Color ButtonColor 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ButtonColor", AxHost.ActiveXInvokeKind.PropertyGet);
				return GetColorFromOleColor(ocx.ButtonColor);
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ButtonColor", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.ButtonColor = (uint)GetOleColorFromColor(value);
			}
		}
	
		[DispIdAttribute(94), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual bool AutoMenu 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("AutoMenu", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.AutoMenu;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("AutoMenu", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.AutoMenu = value;
			}
		}
	
		[DispIdAttribute(95), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual  EditLib.ButtonAlignConstants ButtonAlign 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ButtonAlign", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.ButtonAlign ;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("ButtonAlign", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.ButtonAlign  = value;
			}
		}
	
		/// <summary>
		/// FontName through FontSize each change one aspect of the control's font directly on the
		/// COM object. They never touch base.Font, so the fallback value the Font getter returns
		/// while PropsValid() is false is not updated by them.
		/// </summary>
		[DispIdAttribute(100), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual string FontName 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("FontName", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.FontName;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("FontName", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.FontName = value;
			}
		}
	
		[DispIdAttribute(101), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual bool FontBold 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("FontBold", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.FontBold;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("FontBold", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.FontBold = value;
			}
		}
	
		[DispIdAttribute(102), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual bool FontItalic 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("FontItalic", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.FontItalic;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("FontItalic", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.FontItalic = value;
			}
		}
	
		[DispIdAttribute(103), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual bool FontStrikethru 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("FontStrikethru", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.FontStrikethru;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("FontStrikethru", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.FontStrikethru = value;
			}
		}
	
		[DispIdAttribute(104), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual bool FontUnderline 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("FontUnderline", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.FontUnderline;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("FontUnderline", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.FontUnderline = value;
			}
		}
	
		/// <summary>
		/// Font size as a float point value, relayed unchanged, for example 10.5 for a
		/// ten-and-a-half point font.
		/// </summary>
		[DispIdAttribute(105), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual float FontSize 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("FontSize", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.FontSize;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("FontSize", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.FontSize = value;
			}
		}
	
		/// <summary>
		/// The drop mode and the drag mode, under dispatch ids 96 and 98, control the two
		/// directions of OLE drag-and-drop. The OLEDrag method and the OLE events below are the
		/// related members.
		/// </summary>
		[DispIdAttribute(96), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual  EditLib.OLEDropModeConstants OLEDropMode 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("OLEDropMode", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.OLEDropMode ;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("OLEDropMode", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.OLEDropMode  = value;
			}
		}
	
		[DispIdAttribute(98), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true)]
		public virtual  EditLib.OLEDragModeConstants OLEDragMode 
		{
			get 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("OLEDragMode", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.OLEDragMode ;
			}
			set 
			{
				if (ocx == null) 
					throw new AxHost.InvalidActiveXStateException("OLEDragMode", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.OLEDragMode  = value;
			}
		}
	
		/// <summary>
		/// Starts a drag from the control with a direct COM call. With ocx null it throws using
		/// MethodInvoke as the kind, which marks a method call rather than a property access.
		/// </summary>
		public virtual void OLEDrag() 
		{
			if (ocx == null) 
				throw new AxHost.InvalidActiveXStateException("OLEDrag", AxHost.ActiveXInvokeKind.MethodInvoke);
			ocx.OLEDrag();
		}

		/// <summary>
		/// Registered in the constructor as AxHost's about-box delegate, so it runs both from code
		/// and from AxHost's About verb. Either way it needs ocx to be set.
		/// </summary>
		public virtual void AboutBox() 
		{
			if (ocx == null) 
				throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);
			((EditLib.IfpText)ocx).AboutBox();
		}
	
		/// <summary>
		/// AxHost calls this to start event delivery. Any exception is absorbed, for example one
		/// from an object that offers no _DfpText connection point, which leaves the control usable
		/// but raising none of the events above.
		/// </summary>
		protected override void CreateSink() 
		{
			// Create a new instance of our event multicaster and then 
			// call the AxHost.ConnectionPointCookie constructor to hook
			// it up.
			try 
			{
				eventMulticaster = new AxfpTextEventMulticaster(this);
				// The cookie advises ocx, so this relies on AttachInterfaces having set ocx
				// already. If ocx is null here, the constructor's failure is swallowed by the
				// catch below.
				cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(EditLib._DfpText));
			} 
			catch (Exception ) 
			{
			}
		}
		
		/// <summary>
		/// AxHost calls this to stop event delivery. Disconnect runs inside a try, so a failure,
		/// including a null cookie when CreateSink did not get as far as assigning it, does not
		/// escape.
		/// </summary>
		protected override void DetachSink() 
		{
			try 
			{
				cookie.Disconnect();
			} 
			catch (Exception ) 
			{
			}
		}
		
		/// <summary>
		/// AxHost calls this once the COM object exists. GetOcx returns it as an object, and the
		/// cast gives the typed reference; if the object lacks that interface, the
		/// InvalidCastException is absorbed and ocx stays null, so later member access throws
		/// InvalidActiveXStateException.
		/// </summary>
		protected override void AttachInterfaces() 
		{
			try 
			{
				ocx = (EditLib.IfpText)GetOcx();
			} 
			catch (Exception ) 
			{
			}
		}
		
		/// <summary>
		/// Each Raise method relays one notification to subscribers, passing the sender and
		/// argument object unchanged, and does nothing when no handler is attached. They are
		/// internal, so only code in this assembly, such as the multicaster created in CreateSink,
		/// can call them.
		/// </summary>
		internal  void RaiseOnOLEStartDrag(object sender, _DfpText_OLEStartDragEvent e) 
		{
			if (OLEStartDrag != null) 
				OLEStartDrag(sender, e);
		}
		
		internal  void RaiseOnOLESetData(object sender, _DfpText_OLESetDataEvent e) 
		{
			if (OLESetData != null) 
				OLESetData(sender, e);
		}
		
		internal  void RaiseOnOLEGiveFeedback(object sender, _DfpText_OLEGiveFeedbackEvent e) 
		{
			if (OLEGiveFeedback != null) 
				OLEGiveFeedback(sender, e);
		}
		
		internal  void RaiseOnOLEDragOver(object sender, _DfpText_OLEDragOverEvent e) 
		{
			if (OLEDragOver != null) 
				OLEDragOver(sender, e);
		}
		
		internal  void RaiseOnOLEDragDrop(object sender, _DfpText_OLEDragDropEvent e) 
		{
			if (OLEDragDrop != null) 
				OLEDragDrop(sender, e);
		}
		
		/// <summary>
		/// Relays the end of a drag started by the control, after the OLEStartDrag, OLESetData and
		/// OLEGiveFeedback notifications raised above.
		/// </summary>
		internal  void RaiseOnOLECompleteDrag(object sender, _DfpText_OLECompleteDragEvent e) 
		{
			if (OLECompleteDrag != null) 
				OLECompleteDrag(sender, e);
		}
		
		internal  void RaiseOnMouseUpEvent(object sender, _DfpText_MouseUpEvent e) 
		{
			if (MouseUpEvent != null) 
				MouseUpEvent(sender, e);
		}
		
		internal  void RaiseOnMouseMoveEvent(object sender, _DfpText_MouseMoveEvent e) 
		{
			if (MouseMoveEvent != null) 
				MouseMoveEvent(sender, e);
		}
		
		internal  void RaiseOnMouseDownEvent(object sender, _DfpText_MouseDownEvent e) 
		{
			if (MouseDownEvent != null) 
				MouseDownEvent(sender, e);
		}
		
		internal  void RaiseOnKeyUpEvent(object sender, _DfpText_KeyUpEvent e) 
		{
			if (KeyUpEvent != null) 
				KeyUpEvent(sender, e);
		}
		
		internal  void RaiseOnKeyPressEvent(object sender, _DfpText_KeyPressEvent e) 
		{
			if (KeyPressEvent != null) 
				KeyPressEvent(sender, e);
		}
		
		internal  void RaiseOnKeyDownEvent(object sender, _DfpText_KeyDownEvent e) 
		{
			if (KeyDownEvent != null) 
				KeyDownEvent(sender, e);
		}
		
		/// <summary>
		/// Relays the control's user-error notification with its own argument type. Nothing here
		/// inspects or changes the arguments before the handlers see them.
		/// </summary>
		internal  void RaiseOnUserError(object sender, _DfpText_UserErrorEvent e) 
		{
			if (UserError != null) 
				UserError(sender, e);
		}
		
		/// <summary>
		/// Relays the invalid-data notification. Any handler change to the argument object is
		/// visible to whoever created it, because the same instance is passed on.
		/// </summary>
		internal  void RaiseOnInvalidData(object sender, _DfpText_InvalidDataEvent e) 
		{
			if (InvalidData != null) 
				InvalidData(sender, e);
		}
		
		internal  void RaiseOnDblClick(object sender, _DfpText_DblClickEvent e) 
		{
			if (DblClick != null) 
				DblClick(sender, e);
		}
		
		/// <summary>
		/// Raises ClickEvent rather than Control.Click, so handlers attached to the inherited Click
		/// event are not called from here.
		/// </summary>
		internal  void RaiseOnClickEvent(object sender, _DfpText_ClickEvent e) 
		{
			if (ClickEvent != null) 
				ClickEvent(sender, e);
		}
		
		internal  void RaiseOnChangeMode(object sender, _DfpText_ChangeModeEvent e) 
		{
			if (ChangeMode != null) 
				ChangeMode(sender, e);
		}
		
		internal  void RaiseOnButtonHit(object sender, _DfpText_ButtonHitEvent e) 
		{
			if (ButtonHit != null) 
				ButtonHit(sender, e);
		}
		
		/// <summary>
		/// Advance is the DefaultEvent named on the class, so it is usually the first handler a
		/// designer wires up.
		/// </summary>
		internal  void RaiseOnAdvance(object sender, _DfpText_AdvanceEvent e) 
		{
			if (Advance != null) 
				Advance(sender, e);
		}
		
		/// <summary>
		/// Change passes a plain EventArgs, so a handler that needs the new content has to read
		/// Text or SelText inside the handler.
		/// </summary>
		internal  void RaiseOnChange(object sender, EventArgs e) 
		{
			if (Change != null) 
				Change(sender, e);
		}
	}
}
