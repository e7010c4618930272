/*
 * Hosts an ActiveX numeric entry control inside Windows Forms by deriving from AxHost; the control
 * can be read as text, as unformatted text or as a double, and it has decimal places, bounds and
 * spin buttons. After AxHost creates the COM object, AttachInterfaces stores its typed
 * IfpDoubleSingle interface in ocx, and almost every member then forwards to ocx, converting
 * colors, fonts and pictures between COM and .NET types on the way. CreateSink connects a
 * multicaster object to the control's _DfpDoubleSingle event interface, and the internal RaiseOn
 * methods invoke the handler chains that the public events add to and remove from. Text, Enabled
 * and Font keep a base-class copy and fall back to it while ocx is missing. Every other member
 * throws InvalidActiveXStateException until ocx is set.
 */
namespace AxEditLib
{

	using System.Runtime.InteropServices;
	using System.Runtime.CompilerServices;
	using System.ComponentModel;
	using System.Drawing;
	using System.Windows.Forms;
	using EditLib;

	/// <summary>
	/// The same class ID string is passed to the base constructor below, and AxHost uses it to
	/// create the COM object, so the attribute and the constructor argument must stay identical.
	/// DefaultEvent and DefaultProperty only affect the designer: double-clicking the control in
	/// the designer wires Advance, and the property grid selects Text first.
	/// </summary>
	[System.Windows.Forms.AxHost.ClsidAttribute("{dd55d13d-ebf7-11d0-8810-0000c0e5948c}")]
	[System.ComponentModel.DefaultEvent("Advance")]
	[System.ComponentModel.DefaultProperty("Text")]
	[System.ComponentModel.DesignTimeVisible(true)]
	public class AxfpDoubleSingle:AxHost
	{
		/// <summary>
		/// Typed COM interface of the hosted control. It is null until AttachInterfaces succeeds,
		/// and it stays null if the cast there fails. Each forwarding member tests it first, so it
		/// is the one switch between a working call and InvalidActiveXStateException (or, for Text,
		/// Enabled and Font, the base-class fallback).
		/// </summary>
		private EditLib.IfpDoubleSingle ocx = null;
		/// <summary>
		/// Sink object created in CreateSink with a reference to this wrapper and handed to the
		/// connection point. It stays null if CreateSink throws before assigning it.
		/// </summary>
		private AxfpDoubleSingleEventMulticaster eventMulticaster = null;
		/// <summary>
		/// Connection returned when the sink is advised on the control. DetachSink disconnects
		/// through it, so it has to survive from CreateSink until teardown rather than being a
		/// local.
		/// </summary>
		private AxHost.ConnectionPointCookie cookie = null;

		/// <summary>
		/// Handler chains for the public events below, one field per event. Each starts null, is
		/// replaced through Delegate.Combine and Delegate.Remove in the event accessors, and is
		/// invoked by its RaiseOn method. This one backs OLEStartDrag.
		/// </summary>
		private _DfpDoubleSingle_OLEStartDragEventHandler bo;
		/// <summary>
		/// Backs OLESetData. While it is null, RaiseOnOLESetData returns without calling anything.
		/// </summary>
		private _DfpDoubleSingle_OLESetDataEventHandler bp;
		/// <summary>
		/// Backs OLEGiveFeedback. It is changed only inside the synchronized accessors of that
		/// event.
		/// </summary>
		private _DfpDoubleSingle_OLEGiveFeedbackEventHandler bq;
		/// <summary>
		/// Backs OLEDragOver. It is invoked by RaiseOnOLEDragOver with the event object it
		/// receives, unchanged.
		/// </summary>
		private _DfpDoubleSingle_OLEDragOverEventHandler br;
		/// <summary>
		/// Backs OLEDragDrop, following the same null-means-no-subscriber rule as the other chains.
		/// </summary>
		private _DfpDoubleSingle_OLEDragDropEventHandler bs;
		/// <summary>
		/// Backs OLECompleteDrag. The last Remove of a subscriber sets it back to null.
		/// </summary>
		private _DfpDoubleSingle_OLECompleteDragEventHandler bt;
		/// <summary>
		/// Backs MouseUpEvent. This chain is separate from the inherited Control.MouseUp, so a
		/// handler attached to one is never called through the other.
		/// </summary>
		private _DfpDoubleSingle_MouseUpEventHandler bu;
		/// <summary>
		/// Backs MouseMoveEvent, which is likewise independent of the inherited Control.MouseMove.
		/// </summary>
		private _DfpDoubleSingle_MouseMoveEventHandler bv;
		/// <summary>
		/// Backs MouseDownEvent, which is independent of the inherited Control.MouseDown.
		/// </summary>
		private _DfpDoubleSingle_MouseDownEventHandler bw;
		/// <summary>
		/// Backs KeyUpEvent. Its handlers take the control's own event type, not KeyEventArgs.
		/// </summary>
		private _DfpDoubleSingle_KeyUpEventHandler bx;

		/// <summary>
		/// Backs KeyPressEvent. It is a separate chain from the inherited Control.KeyPress.
		/// </summary>
		private _DfpDoubleSingle_KeyPressEventHandler bz;

		/// <summary>
		/// Backs KeyDownEvent. Handlers receive _DfpDoubleSingle_KeyDownEvent objects as the raiser
		/// supplies them.
		/// </summary>
		private _DfpDoubleSingle_KeyDownEventHandler ca;

		/// <summary>
		/// Backs UserError. It is invoked only through RaiseOnUserError.
		/// </summary>
		private _DfpDoubleSingle_UserErrorEventHandler cb;
		/// <summary>
		/// Backs InvalidData. It is invoked only through RaiseOnInvalidData.
		/// </summary>
		private _DfpDoubleSingle_InvalidDataEventHandler cc;

		/// <summary>
		/// Backs DblClick. No inherited member has this name, so no Event suffix is used for it.
		/// </summary>
		private _DfpDoubleSingle_DblClickEventHandler cd;

		/// <summary>
		/// Backs ClickEvent. It is kept apart from the inherited Control.Click.
		/// </summary>
		private _DfpDoubleSingle_ClickEventHandler ce;

		/// <summary>
		/// Backs ChangeMode. It starts null like the others.
		/// </summary>
		private _DfpDoubleSingle_ChangeModeEventHandler cf;

		/// <summary>
		/// Backs ButtonHit. It is raised through RaiseOnButtonHit.
		/// </summary>
		private _DfpDoubleSingle_ButtonHitEventHandler cg;
		/// <summary>
		/// Backs Advance, which the class attributes name as the designer's default event.
		/// </summary>
		private _DfpDoubleSingle_AdvanceEventHandler ch;
		/// <summary>
		/// Backs Change. It is the only chain typed as the standard System.EventHandler, so its
		/// handlers take plain EventArgs.
		/// </summary>
		private System.EventHandler ci;
		/// <summary>
		/// Hands the class ID to AxHost. ocx is not assigned here; only AttachInterfaces sets it,
		/// so no forwarding member can be used yet when this body runs.
		/// </summary>
		public AxfpDoubleSingle():base("dd55d13d-ebf7-11d0-8810-0000c0e5948c")
		{
			// Registers AboutBox with AxHost so the host's about-box action calls into the
			// control. Only the delegate is stored now, and invoking it before ocx is set still
			// throws InvalidActiveXStateException.
			SetAboutBoxDelegate(new AboutBoxDelegate(this.AboutBox));
		}
			

		/// <summary>
		/// This property, Enabled and Font are the three members that override a Control property
		/// instead of throwing when the COM control is absent. The value is always written to the
		/// base class and copied to the control when it exists.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispId(0)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.Browsable(true)]
		public override string Text
		{
			get
			{
				// PropsValid is required as well as a non-null ocx. While AxHost reports its
				// properties as not valid, the base copy is returned even though the interface is
				// already attached.
				if ((this.ocx != null) && base.PropsValid())
				{
					return this.ocx.Text;
				}
				return base.Text;
			}
			set
			{
				// The base value is written first and unconditionally. A Text set before the
				// control exists is therefore held by the base class, and the getter returns it
				// until ocx is usable.
				base.Text = value;
				if (this.ocx != null)
				{
					// The live control receives the same string, but nothing is read back. Once
					// PropsValid is true, the getter returns ocx.Text, so whatever the control
					// reports takes precedence over the base copy.
					this.ocx.Text = value;
				}
			}
		}
		/// <summary>
		/// Same shape as Text: base.Enabled holds the value while the COM control is missing, and
		/// the control's own Enabled is returned once it is attached and PropsValid is true.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispId(-514)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.Browsable(true)]
		public override bool Enabled
		{
			get
			{
				if ((this.ocx != null) && base.PropsValid())
				{
					return this.ocx.Enabled;
				}
				return base.Enabled;
			}
			set
			{
				// Assigning base.Enabled first goes through Control, so the hosting window's
				// enabled state changes before the COM control is told.
				base.Enabled = value;
				if (this.ocx != null)
				{
					this.ocx.Enabled = value;
				}
			}
		}
		
		/// <summary>
		/// Unlike Text, there is no base copy here. Reading or writing before AttachInterfaces
		/// succeeds throws InvalidActiveXStateException carrying the property name and the access
		/// kind, and the remaining properties follow this same pattern.
		/// </summary>
		[System.Runtime.InteropServices.DispId(-522)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.ComAliasName("stdole.IPictureDisp")]
		public virtual System.Drawing.Image MouseIcon
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("MouseIcon", ActiveXInvokeKind.PropertyGet);
				}
				// GetPictureFromIPicture converts the control's COM picture into a
				// System.Drawing.Image for .NET callers.
				return AxHost.GetPictureFromIPicture(this.ocx.MouseIcon);
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("MouseIcon", ActiveXInvokeKind.PropertySet);
				}
				// The reverse conversion returns an object, which is cast to stdole.IPictureDisp,
				// the type the control's interface declares for MouseIcon.
				this.ocx.MouseIcon = (stdole.IPictureDisp)AxHost.GetIPictureFromPicture(value);
			}
		}

		/// <summary>
		/// The EditLib enum passes straight through without conversion. Because C# enums accept any
		/// value of their underlying type, a value outside the defined members is forwarded as its
		/// raw number.
		/// </summary>
		[System.Runtime.InteropServices.DispId(-521)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual EditLib.MousePointerConstants MousePointer
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("MousePointer", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.MousePointer;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("MousePointer", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.MousePointer = value;
			}
		}
		
		/// <summary>
		/// Read-only window handle as the COM control reports it, typed as a 32-bit int. With no
		/// setter, assigning it does not compile, and Browsable(false) keeps it off the property
		/// grid.
		/// </summary>
		[System.ComponentModel.Browsable(false)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispId(-515)]
		[System.Runtime.InteropServices.ComAliasName("System.Int32")]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		public virtual int hWnd
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("hWnd", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.hWnd;
			}
		}
		
		/// <summary>
		/// Third of the base-backed properties. The getter converts the control's IFontDisp with
		/// GetFontFromIFont when ocx is usable, and returns base.Font otherwise.
		/// </summary>
		[System.ComponentModel.Browsable(true)]
		[System.Runtime.InteropServices.DispId(-512)]
		[System.Runtime.InteropServices.ComAliasName("stdole.IFontDisp")]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override System.Drawing.Font Font
		{
			get
			{
				if ((this.ocx != null) && base.PropsValid())
				{
					return (System.Drawing.Font)AxHost.GetFontFromIFont(this.ocx.Font);
				}
				return base.Font;
			}
			set
			{
				// base.Font is stored first, so the Windows Forms font, and any ambient font that
				// child controls take from it, changes even when the COM control does not exist
				// yet.
				base.Font = value;
				if (this.ocx != null)
				{
					// GetIFontFromFont builds the COM font object. Only this setter updates
					// base.Font, so FontName, FontBold and the other Font members below change the
					// control's font without touching base.Font.
					this.ocx.Font = (stdole.IFontDisp)AxHost.GetIFontFromFont(value);
				}
			}
		}

		/// <summary>
		/// Declared virtual rather than override, so it hides the inherited Control.TabStop. Code
		/// that holds the control as a Control reads the Windows Forms tab flag, while code typed
		/// as this class reaches the COM control's flag.
		/// </summary>
		[System.Runtime.InteropServices.DispId(-516)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.Browsable(true)]
		public virtual bool TabStop
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("TabStop", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.TabStop;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("TabStop", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.TabStop = value;
			}
		}

		
		/// <summary>
		/// Forwards to the control's BackColor, which is separate from the BackColor that AxHost
		/// inherits. Colors cross as uint OLE_COLOR values laid out as 0x00BBGGRR, so
		/// Color.FromArgb(0x12, 0x34, 0x56) is sent as 0x563412.
		/// </summary>
		[System.Runtime.InteropServices.DispId(7)]
		[System.Runtime.InteropServices.ComAliasName("System.UInt32")]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		public virtual System.Drawing.Color CtlBackColor
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("CtlBackColor", ActiveXInvokeKind.PropertyGet);
				}
				// GetColorFromOleColor does the reverse mapping, so a stored 0x0000FF reads back
				// as a color with R 255, G 0, B 0.
				return (System.Drawing.Color)AxHost.GetColorFromOleColor(this.ocx.BackColor);
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("CtlBackColor", ActiveXInvokeKind.PropertySet);
				}
				// The cast matches the uint the interface declares. A system color such as
				// SystemColors.Window becomes a value with the high bit 0x80000000 set plus an
				// index, rather than an RGB triple.
				this.ocx.BackColor = (uint)AxHost.GetOleColorFromColor(value);
			}
		}
		
		/// <summary>
		/// Counterpart of CtlBackColor for the control's ForeColor. It uses the same OLE_COLOR
		/// conversion and is likewise separate from the inherited Control.ForeColor.
		/// </summary>
		[System.Runtime.InteropServices.DispId(8)]
		[System.Runtime.InteropServices.ComAliasName("System.UInt32")]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		public virtual System.Drawing.Color CtlForeColor
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("CtlForeColor", ActiveXInvokeKind.PropertyGet);
				}
				return (System.Drawing.Color)AxHost.GetColorFromOleColor(this.ocx.ForeColor);
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("CtlForeColor", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.ForeColor = (uint)AxHost.GetOleColorFromColor(value);
			}
		}
		
		/// <summary>
		/// EditLib enum forwarded unchanged. Like every ThreeD member, it works only after ocx is
		/// set and throws before that.
		/// </summary>
		[System.Runtime.InteropServices.DispId(9)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual EditLib.ThreeDStylesConstants ThreeDInsideStyle
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ThreeDInsideStyle", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.ThreeDInsideStyle;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ThreeDInsideStyle", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.ThreeDInsideStyle = value;
			}
		}


		/// <summary>
		/// Converted to and from a uint OLE_COLOR on each access, as in CtlBackColor. Pure black
		/// travels as 0 and pure white as 0xFFFFFF.
		/// </summary>
		[System.Runtime.InteropServices.ComAliasName("System.UInt32")]
		[System.Runtime.InteropServices.DispId(10)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Drawing.Color ThreeDInsideHighlightColor
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ThreeDInsideHighlightColor", ActiveXInvokeKind.PropertyGet);
				}
				return (System.Drawing.Color)AxHost.GetColorFromOleColor(this.ocx.ThreeDInsideHighlightColor);
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ThreeDInsideHighlightColor", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.ThreeDInsideHighlightColor = (uint)AxHost.GetOleColorFromColor(value);
			}
		}
		
		/// <summary>
		/// Uses the same conversion as the other colors. A gray of 128 in each channel travels as
		/// 0x808080, because equal channels look the same in either byte order.
		/// </summary>
		[System.Runtime.InteropServices.DispId(11)]
		[System.Runtime.InteropServices.ComAliasName("System.UInt32")]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Drawing.Color ThreeDInsideShadowColor
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ThreeDInsideShadowColor", ActiveXInvokeKind.PropertyGet);
				}
				return (System.Drawing.Color)AxHost.GetColorFromOleColor(this.ocx.ThreeDInsideShadowColor);
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ThreeDInsideShadowColor", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.ThreeDInsideShadowColor = (uint)AxHost.GetOleColorFromColor(value);
			}
		}
		
		/// <summary>
		/// A 16-bit short forwarded unchanged. The wrapper does no range check, so any value from
		/// -32768 to 32767 reaches the control, and the control decides what it accepts.
		/// </summary>
		[System.Runtime.InteropServices.DispId(12)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short ThreeDInsideWidth
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ThreeDInsideWidth", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.ThreeDInsideWidth;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ThreeDInsideWidth", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.ThreeDInsideWidth = value;
			}
		}


		/// <summary>
		/// Outer counterpart of ThreeDInsideStyle, using the same enum type and the same
		/// pass-through.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispId(13)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		public virtual EditLib.ThreeDStylesConstants ThreeDOutsideStyle
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ThreeDOutsideStyle", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.ThreeDOutsideStyle;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ThreeDOutsideStyle", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.ThreeDOutsideStyle = value;
			}
		}
		
		/// <summary>
		/// OLE_COLOR conversion as in CtlBackColor. An opaque color's alpha byte is not part of the
		/// 0x00BBGGRR value sent to the control.
		/// </summary>
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.Runtime.InteropServices.DispId(14)]
		[System.Runtime.InteropServices.ComAliasName("System.UInt32")]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Drawing.Color ThreeDOutsideHighlightColor
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ThreeDOutsideHighlightColor", ActiveXInvokeKind.PropertyGet);
				}
				return (System.Drawing.Color)AxHost.GetColorFromOleColor(this.ocx.ThreeDOutsideHighlightColor);
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ThreeDOutsideHighlightColor", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.ThreeDOutsideHighlightColor = (uint)AxHost.GetOleColorFromColor(value);
			}
		}

		/// <summary>
		/// Shadow color for the outer 3D edge, converted to and from uint on each get and set.
		/// </summary>
		[System.Runtime.InteropServices.DispId(15)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.ComAliasName("System.UInt32")]
		public virtual System.Drawing.Color ThreeDOutsideShadowColor
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ThreeDOutsideShadowColor", ActiveXInvokeKind.PropertyGet);
				}
				return (System.Drawing.Color)AxHost.GetColorFromOleColor(this.ocx.ThreeDOutsideShadowColor);
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ThreeDOutsideShadowColor", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.ThreeDOutsideShadowColor = (uint)AxHost.GetOleColorFromColor(value);
			}
		}

		/// <summary>
		/// Outer 3D width as a short, with no clamping in this wrapper.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.Runtime.InteropServices.DispId(16)]
		public virtual short ThreeDOutsideWidth
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ThreeDOutsideWidth", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.ThreeDOutsideWidth;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ThreeDOutsideWidth", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.ThreeDOutsideWidth = value;
			}
		}

		/// <summary>
		/// Frame width as a short. It is independent of the inside and outside widths here; any
		/// interplay between them is up to the control.
		/// </summary>
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispId(17)]
		public virtual short ThreeDFrameWidth
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ThreeDFrameWidth", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.ThreeDFrameWidth;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ThreeDFrameWidth", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.ThreeDFrameWidth = value;
			}
		}

		/// <summary>
		/// Control declares no BorderStyle, so unlike TabStop this hides nothing inherited. The
		/// EditLib enum is forwarded as is.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.Runtime.InteropServices.DispId(18)]
		public virtual EditLib.BorderStyleConstants BorderStyle
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("BorderStyle", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.BorderStyle;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("BorderStyle", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.BorderStyle = value;
			}
		}

		/// <summary>
		/// Border color, converted through OLE_COLOR. Reading it returns a new Color value built
		/// from the control's uint, not the Color object originally assigned.
		/// </summary>
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.Runtime.InteropServices.ComAliasName("System.UInt32")]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispId(19)]
		public virtual System.Drawing.Color BorderColor
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("BorderColor", ActiveXInvokeKind.PropertyGet);
				}
				return (System.Drawing.Color)AxHost.GetColorFromOleColor(this.ocx.BorderColor);
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("BorderColor", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.BorderColor = (uint)AxHost.GetOleColorFromColor(value);
			}
		}

		/// <summary>
		/// Border width as a short, forwarded without validation.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.Runtime.InteropServices.DispId(20)]
		public virtual short BorderWidth
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("BorderWidth", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.BorderWidth;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("BorderWidth", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.BorderWidth = value;
			}
		}

		/// <summary>
		/// Boolean passed straight to the control. It is stored on the COM side only, so its value
		/// is not known until the control exists.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispId(21)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		public virtual bool ButtonDisable
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ButtonDisable", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.ButtonDisable;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ButtonDisable", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.ButtonDisable = value;
			}
		}

		/// <summary>
		/// Boolean forwarded to the control. This wrapper keeps no copy, so it cannot be read
		/// before ocx is attached.
		/// </summary>
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.Runtime.InteropServices.DispId(22)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool ButtonHide
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ButtonHide", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.ButtonHide;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ButtonHide", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.ButtonHide = value;
			}
		}

		/// <summary>
		/// Spin step as a short. For a value such as 5, the wrapper just sends 5; applying the step
		/// happens inside the control.
		/// </summary>
		[System.Runtime.InteropServices.DispId(23)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short ButtonIncrement
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ButtonIncrement", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.ButtonIncrement;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ButtonIncrement", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.ButtonIncrement = value;
			}
		}

		/// <summary>
		/// Button index as a short, read from and written to the control directly.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.Runtime.InteropServices.DispId(24)]
		public virtual short ButtonIndex
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ButtonIndex", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.ButtonIndex;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ButtonIndex", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.ButtonIndex = value;
			}
		}

		/// <summary>
		/// Lower button bound. ButtonMin and ButtonMax are set in separate calls, and nothing here
		/// keeps ButtonMin at or below ButtonMax, so the order of the two assignments is the order
		/// the control sees.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispId(25)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		public virtual short ButtonMin
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ButtonMin", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.ButtonMin;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ButtonMin", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.ButtonMin = value;
			}
		}

		/// <summary>
		/// Upper button bound, forwarded like ButtonMin with no cross-check between the two.
		/// </summary>
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.Runtime.InteropServices.DispId(26)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short ButtonMax
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ButtonMax", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.ButtonMax;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ButtonMax", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.ButtonMax = value;
			}
		}

		/// <summary>
		/// Button style enum, passed through without conversion.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispId(27)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		public virtual EditLib.ButtonStyleConstants ButtonStyle
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ButtonStyle", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.ButtonStyle;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ButtonStyle", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.ButtonStyle = value;
			}
		}

		/// <summary>
		/// Button width as a short. No value is rejected by this wrapper.
		/// </summary>
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispId(28)]
		public virtual short ButtonWidth
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ButtonWidth", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.ButtonWidth;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ButtonWidth", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.ButtonWidth = value;
			}
		}

		/// <summary>
		/// Boolean forwarded to the control. Wrapping behaviour at ButtonMin and ButtonMax is
		/// handled on the COM side.
		/// </summary>
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispId(29)]
		public virtual bool ButtonWrap
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ButtonWrap", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.ButtonWrap;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ButtonWrap", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.ButtonWrap = value;
			}
		}

		/// <summary>
		/// Focus-related flag sent straight to the control. It is not synchronized with any Windows
		/// Forms focus property.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispId(30)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		public virtual bool OnFocusInvert3D
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("OnFocusInvert3D", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.OnFocusInvert3D;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("OnFocusInvert3D", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.OnFocusInvert3D = value;
			}
		}

		/// <summary>
		/// Boolean forwarded unchanged. Like the other OnFocus members, it is stored only in the
		/// COM control.
		/// </summary>
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.Runtime.InteropServices.DispId(31)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool OnFocusShadow
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("OnFocusShadow", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.OnFocusShadow;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("OnFocusShadow", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.OnFocusShadow = value;
			}
		}

		/// <summary>
		/// Drop-shadow color through the uint OLE_COLOR conversion, so a system color keeps its
		/// 0x80000000-flagged form on the COM side.
		/// </summary>
		[System.Runtime.InteropServices.ComAliasName("System.UInt32")]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispId(32)]
		public virtual System.Drawing.Color DropShadowColor
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("DropShadowColor", ActiveXInvokeKind.PropertyGet);
				}
				return (System.Drawing.Color)AxHost.GetColorFromOleColor(this.ocx.DropShadowColor);
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("DropShadowColor", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.DropShadowColor = (uint)AxHost.GetOleColorFromColor(value);
			}
		}

		/// <summary>
		/// Drop-shadow width as a short, forwarded without checks.
		/// </summary>
		[System.Runtime.InteropServices.DispId(33)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short DropShadowWidth
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("DropShadowWidth", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.DropShadowWidth;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("DropShadowWidth", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.DropShadowWidth = value;
			}
		}

		/// <summary>
		/// Enum selecting the text's 3D effect, forwarded unchanged.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.Runtime.InteropServices.DispId(34)]
		public virtual EditLib.ThreeDTextConstants ThreeDText
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ThreeDText", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.ThreeDText;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ThreeDText", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.ThreeDText = value;
			}
		}

		/// <summary>
		/// Highlight color for the 3D text effect, converted through OLE_COLOR on every access.
		/// </summary>
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.ComAliasName("System.UInt32")]
		[System.Runtime.InteropServices.DispId(35)]
		public virtual System.Drawing.Color ThreeDTextHighlightColor
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ThreeDTextHighlightColor", ActiveXInvokeKind.PropertyGet);
				}
				return (System.Drawing.Color)AxHost.GetColorFromOleColor(this.ocx.ThreeDTextHighlightColor);
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ThreeDTextHighlightColor", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.ThreeDTextHighlightColor = (uint)AxHost.GetOleColorFromColor(value);
			}
		}

		/// <summary>
		/// Shadow color for the 3D text effect, with the same conversion. Pure blue, for example,
		/// is sent as 0xFF0000.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispId(36)]
		[System.Runtime.InteropServices.ComAliasName("System.UInt32")]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		public virtual System.Drawing.Color ThreeDTextShadowColor
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ThreeDTextShadowColor", ActiveXInvokeKind.PropertyGet);
				}
				return (System.Drawing.Color)AxHost.GetColorFromOleColor(this.ocx.ThreeDTextShadowColor);
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ThreeDTextShadowColor", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.ThreeDTextShadowColor = (uint)AxHost.GetOleColorFromColor(value);
			}
		}

		/// <summary>
		/// Text offset as a short. Negative values are not blocked here.
		/// </summary>
		[System.Runtime.InteropServices.DispId(37)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short ThreeDTextOffset
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ThreeDTextOffset", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.ThreeDTextOffset;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ThreeDTextOffset", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.ThreeDTextOffset = value;
			}
		}
		
		/// <summary>
		/// Write-only: with no getter, the current value cannot be read through this wrapper, and
		/// Browsable(false) keeps it out of the property grid, which could not display it anyway.
		/// </summary>
		[System.ComponentModel.Browsable(false)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispId(38)]
		public virtual short Action
		{
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("Action", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.Action = value;
			}
		}
		/// <summary>
		/// Horizontal alignment enum, passed straight to the control.
		/// </summary>
		[System.Runtime.InteropServices.DispId(39)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual EditLib.AlignTextHConstants AlignTextH
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("AlignTextH", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.AlignTextH;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("AlignTextH", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.AlignTextH = value;
			}
		}
		
		/// <summary>
		/// Vertical counterpart of AlignTextH, with the same pass-through.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispId(40)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		public virtual EditLib.AlignTextVConstants AlignTextV
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("AlignTextV", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.AlignTextV;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("AlignTextV", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.AlignTextV = value;
			}
		}
		
		/// <summary>
		/// Boolean forwarded to the control. It is read back from the control, so a value set here
		/// may not match what the control later reports through IsNull.
		/// </summary>
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispId(41)]
		public virtual bool AllowNull
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("AllowNull", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.AllowNull;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("AllowNull", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.AllowNull = value;
			}
		}
		
		/// <summary>
		/// Enum forwarded unchanged. It is stored only in the control, with no Windows Forms
		/// equivalent consulted.
		/// </summary>
		[System.Runtime.InteropServices.DispId(42)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual EditLib.NoSpecialKeysConstants NoSpecialKeys
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("NoSpecialKeys", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.NoSpecialKeys;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("NoSpecialKeys", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.NoSpecialKeys = value;
			}
		}

		/// <summary>
		/// Boolean passed to the control. Whether the Advance event follows from it is decided
		/// inside the control.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.Runtime.InteropServices.DispId(43)]
		public virtual bool AutoAdvance
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("AutoAdvance", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.AutoAdvance;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("AutoAdvance", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.AutoAdvance = value;
			}
		}
		
		/// <summary>
		/// Boolean passed to the control. This wrapper neither plays sounds nor checks the value.
		/// </summary>
		[System.Runtime.InteropServices.DispId(44)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		public virtual bool AutoBeep
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("AutoBeep", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.AutoBeep;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("AutoBeep", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.AutoBeep = value;
			}
		}
		
		/// <summary>
		/// Caret shape for insert mode, as an EditLib enum.
		/// </summary>
		[System.Runtime.InteropServices.DispId(45)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual EditLib.CaretConstants CaretInsert
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("CaretInsert", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.CaretInsert;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("CaretInsert", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.CaretInsert = value;
			}
		}
		
		/// <summary>
		/// Caret shape for overwrite mode, using the same enum type as CaretInsert. The two are set
		/// independently.
		/// </summary>
		[System.Runtime.InteropServices.DispId(46)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual EditLib.CaretConstants CaretOverWrite
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("CaretOverWrite", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.CaretOverWrite;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("CaretOverWrite", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.CaretOverWrite = value;
			}
		}
		
		/// <summary>
		/// Character position as a 32-bit int, forwarded unchanged. Together with CharPositionRight
		/// and CurrentPosition, it is one of three int position values kept by the control.
		/// </summary>
		[System.Runtime.InteropServices.DispId(47)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int CharPositionLeft
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("CharPositionLeft", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.CharPositionLeft;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("CharPositionLeft", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.CharPositionLeft = value;
			}
		}


		/// <summary>
		/// Right-hand character position as an int. There is no check against CharPositionLeft
		/// here.
		/// </summary>
		[System.Runtime.InteropServices.DispId(48)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int CharPositionRight
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("CharPositionRight", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.CharPositionRight;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("CharPositionRight", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.CharPositionRight = value;
			}
		}
		
		/// <summary>
		/// Caret position as an int. Setting it is a direct call to the control, with no bounds
		/// check against the text length in this wrapper.
		/// </summary>
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.Runtime.InteropServices.DispId(49)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int CurrentPosition
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("CurrentPosition", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.CurrentPosition;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("CurrentPosition", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.CurrentPosition = value;
			}
		}
		
		/// <summary>
		/// Uses the double-specific user-entry enum from EditLib, forwarded without conversion.
		/// </summary>
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.Runtime.InteropServices.DispId(50)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual EditLib.DblUserEntryConstants UserEntry
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("UserEntry", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.UserEntry;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("UserEntry", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.UserEntry = value;
			}
		}
		
		/// <summary>
		/// Boolean forwarded to the control. It is separate from any selection state Windows Forms
		/// might keep for the host window.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.Runtime.InteropServices.DispId(51)]
		public virtual bool HideSelection
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("HideSelection", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.HideSelection;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("HideSelection", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.HideSelection = value;
			}
		}
		
		/// <summary>
		/// Color shown for invalid contents, converted through OLE_COLOR. Pure green, for example,
		/// is sent as 0x00FF00.
		/// </summary>
		[System.Runtime.InteropServices.DispId(52)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.ComAliasName("System.UInt32")]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		public virtual System.Drawing.Color InvalidColor
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("InvalidColor", ActiveXInvokeKind.PropertyGet);
				}
				return (System.Drawing.Color)AxHost.GetColorFromOleColor(this.ocx.InvalidColor);
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("InvalidColor", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.InvalidColor = (uint)AxHost.GetOleColorFromColor(value);
			}
		}
		
		/// <summary>
		/// Enum for handling invalid input, passed straight through.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispId(53)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		public virtual EditLib.InvalidOptionConstants InvalidOption
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("InvalidOption", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.InvalidOption;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("InvalidOption", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.InvalidOption = value;
			}
		}

		/// <summary>
		/// Read-only flag reported by the control. There is no setter, so the null state changes
		/// only through the control itself, for example through its text or value.
		/// </summary>
		[System.Runtime.InteropServices.DispId(54)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool IsNull
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("IsNull", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.IsNull;
			}
		}
		
		/// <summary>
		/// Read-only validity flag from the control. It is recomputed by the control, not cached
		/// here, so each read is a fresh COM call.
		/// </summary>
		[System.Runtime.InteropServices.DispId(55)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool IsValid
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("IsValid", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.IsValid;
			}
		}
		
		/// <summary>
		/// Left margin as a short. MarginLeft, MarginTop, MarginRight and MarginBottom are four
		/// independent calls with no combined setter.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispId(56)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		public virtual short MarginLeft
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("MarginLeft", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.MarginLeft;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("MarginLeft", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.MarginLeft = value;
			}
		}
		
		/// <summary>
		/// Top margin, forwarded like MarginLeft.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispId(57)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		public virtual short MarginTop
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("MarginTop", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.MarginTop;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("MarginTop", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.MarginTop = value;
			}
		}

		
		/// <summary>
		/// Right margin as a short, with no validation in the wrapper.
		/// </summary>
		[System.Runtime.InteropServices.DispId(58)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short MarginRight
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("MarginRight", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.MarginRight;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("MarginRight", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.MarginRight = value;
			}
		}
		
		/// <summary>
		/// Bottom margin, the last of the four margin properties, forwarded the same way.
		/// </summary>
		[System.Runtime.InteropServices.DispId(59)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short MarginBottom
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("MarginBottom", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.MarginBottom;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("MarginBottom", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.MarginBottom = value;
			}
		}
		
		/// <summary>
		/// Color used for the null state, converted through OLE_COLOR. It is paired in meaning with
		/// IsNull and AllowNull, but it is stored separately in the control.
		/// </summary>
		[System.Runtime.InteropServices.DispId(60)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.ComAliasName("System.UInt32")]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		public virtual System.Drawing.Color NullColor
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("NullColor", ActiveXInvokeKind.PropertyGet);
				}
				return (System.Drawing.Color)AxHost.GetColorFromOleColor(this.ocx.NullColor);
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("NullColor", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.NullColor = (uint)AxHost.GetOleColorFromColor(value);
			}
		}
		
		/// <summary>
		/// Horizontal alignment enum applied on focus, forwarded unchanged and independent of
		/// AlignTextH here.
		/// </summary>
		[System.Runtime.InteropServices.DispId(61)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual EditLib.OnFocusAlignHConstants OnFocusAlignH
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("OnFocusAlignH", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.OnFocusAlignH;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("OnFocusAlignH", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.OnFocusAlignH = value;
			}
		}
		
		/// <summary>
		/// Vertical alignment enum applied on focus, independent of AlignTextV in this wrapper.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispId(62)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		public virtual EditLib.OnFocusAlignVConstants OnFocusAlignV
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("OnFocusAlignV", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.OnFocusAlignV;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("OnFocusAlignV", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.OnFocusAlignV = value;
			}
		}
		
		/// <summary>
		/// Boolean forwarded to the control. Any selection on focus is applied by the control
		/// itself.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispId(63)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		public virtual bool OnFocusNoSelect
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("OnFocusNoSelect", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.OnFocusNoSelect;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("OnFocusNoSelect", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.OnFocusNoSelect = value;
			}
		}
		
		/// <summary>
		/// Enum for caret placement on focus, passed through. It does not touch CurrentPosition in
		/// this wrapper.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.Runtime.InteropServices.DispId(64)]
		public virtual EditLib.OnFocusPositionConstants OnFocusPosition
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("OnFocusPosition", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.OnFocusPosition;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("OnFocusPosition", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.OnFocusPosition = value;
			}
		}
		
		/// <summary>
		/// Selection length as an int. SelStart and SelLength are separate COM calls, so a
		/// selection set through both is applied in two steps, in the order the assignments appear.
		/// </summary>
		[System.Runtime.InteropServices.DispId(65)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int SelLength
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("SelLength", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.SelLength;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("SelLength", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.SelLength = value;
			}
		}

		
		/// <summary>
		/// Selection start as an int, forwarded with no clamp to the text length.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispId(66)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		public virtual int SelStart
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("SelStart", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.SelStart;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("SelStart", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.SelStart = value;
			}
		}
		
		/// <summary>
		/// Selected text as a string. Assigning it is a single call to the control, which decides
		/// how the selection is replaced.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.Runtime.InteropServices.DispId(67)]
		public virtual string SelText
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("SelText", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.SelText;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("SelText", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.SelText = value;
			}
		}
		
		/// <summary>
		/// Control type enum from EditLib, forwarded as is.
		/// </summary>
		[System.Runtime.InteropServices.DispId(68)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual EditLib.ControlTypeConstants ControlType
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ControlType", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.ControlType;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ControlType", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.ControlType = value;
			}
		}
		
		/// <summary>
		/// Boolean forwarded to the control. Button handling stays on the COM side.
		/// </summary>
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.Runtime.InteropServices.DispId(69)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool ButtonDefaultAction
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ButtonDefaultAction", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.ButtonDefaultAction;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ButtonDefaultAction", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.ButtonDefaultAction = value;
			}
		}
		
		/// <summary>
		/// Number of decimal places as a short, for example 2. The wrapper does not round anything
		/// itself; formatting happens in the control.
		/// </summary>
		[System.Runtime.InteropServices.DispId(70)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short DecimalPlaces
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("DecimalPlaces", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.DecimalPlaces;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("DecimalPlaces", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.DecimalPlaces = value;
			}
		}
		
		/// <summary>
		/// Decimal point character passed as a string, so the wrapper accepts any length, including
		/// an empty string, and leaves validation to the control.
		/// </summary>
		[System.Runtime.InteropServices.DispId(71)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string DecimalPoint
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("DecimalPoint", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.DecimalPoint;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("DecimalPoint", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.DecimalPoint = value;
			}
		}
		
		/// <summary>
		/// Boolean forwarded unchanged. It is stored only in the control.
		/// </summary>
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.Runtime.InteropServices.DispId(72)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool FixedPoint
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("FixedPoint", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.FixedPoint;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("FixedPoint", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.FixedPoint = value;
			}
		}
		
		/// <summary>
		/// Leading-zero mode as an EditLib enum, passed straight through.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.Runtime.InteropServices.DispId(73)]
		public virtual EditLib.LeadZeroConstants LeadZero
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("LeadZero", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.LeadZero;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("LeadZero", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.LeadZero = value;
			}
		}
		
		/// <summary>
		/// Upper bound passed as a string, not a number, so "100.5" reaches the control exactly as
		/// written. The wrapper does no parsing and no comparison with MinValue.
		/// </summary>
		[System.Runtime.InteropServices.DispId(74)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string MaxValue
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("MaxValue", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.MaxValue;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("MaxValue", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.MaxValue = value;
			}
		}
		
		/// <summary>
		/// Lower bound as a string, forwarded without parsing. Nothing here checks it against
		/// MaxValue.
		/// </summary>
		[System.Runtime.InteropServices.DispId(75)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string MinValue
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("MinValue", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.MinValue;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("MinValue", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.MinValue = value;
			}
		}
		
		/// <summary>
		/// Negative-number format enum, forwarded unchanged.
		/// </summary>
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispId(76)]
		public virtual EditLib.NegFormatConstants NegFormat
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("NegFormat", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.NegFormat;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("NegFormat", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.NegFormat = value;
			}
		}
		
		/// <summary>
		/// Boolean forwarded to the control. It affects entry inside the control, not anything in
		/// this wrapper.
		/// </summary>
		[System.Runtime.InteropServices.DispId(77)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool NegToggle
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("NegToggle", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.NegToggle;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("NegToggle", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.NegToggle = value;
			}
		}
		
		/// <summary>
		/// Separator character as a string. Whether it is shown depends on UseSeparator, which is
		/// set independently.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispId(78)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		public virtual string Separator
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("Separator", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.Separator;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("Separator", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.Separator = value;
			}
		}
		
		/// <summary>
		/// Unformatted text as a string, separate from Text. Text goes through the base-class
		/// fallback and this does not, so this throws before the control exists while Text does
		/// not.
		/// </summary>
		[System.Runtime.InteropServices.DispId(79)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string UnFmtText
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("UnFmtText", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.UnFmtText;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("UnFmtText", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.UnFmtText = value;
			}
		}

		/// <summary>
		/// Boolean forwarded to the control. It pairs with Separator, but each is a separate call.
		/// </summary>
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.Runtime.InteropServices.DispId(80)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool UseSeparator
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("UseSeparator", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.UseSeparator;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("UseSeparator", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.UseSeparator = value;
			}
		}
		
		/// <summary>
		/// Contents as a string. DoubleValue returns the same contents as a double, so a caller who
		/// needs a number can skip parsing this string.
		/// </summary>
		[System.Runtime.InteropServices.DispId(81)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string Value
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("Value", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.Value;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("Value", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.Value = value;
			}
		}
		
		/// <summary>
		/// Step as a float, forwarded unchanged. A value such as 0.1f is single-precision, so the
		/// control receives the nearest float rather than exactly one tenth.
		/// </summary>
		[System.Runtime.InteropServices.DispId(82)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual float IncInt
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("IncInt", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.IncInt;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("IncInt", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.IncInt = value;
			}
		}
		
		/// <summary>
		/// Second float step, forwarded like IncInt with the same single-precision limits.
		/// </summary>
		[System.Runtime.InteropServices.DispId(83)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual float IncDec
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("IncDec", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.IncDec;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("IncDec", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.IncDec = value;
			}
		}

		/// <summary>
		/// Boolean forwarded to the control. Any repaint suppression happens inside the control,
		/// not in the Windows Forms host.
		/// </summary>
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.Runtime.InteropServices.DispId(84)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool Redraw
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("Redraw", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.Redraw;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("Redraw", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.Redraw = value;
			}
		}
		
		/// <summary>
		/// Read-only string supplied by the control. Unlike AboutBox, it only returns text and
		/// shows nothing.
		/// </summary>
		[System.Runtime.InteropServices.DispId(85)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string About
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("About", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.About;
			}
		}
		
		/// <summary>
		/// Color for the border's gray area, converted to and from a uint OLE_COLOR on each access.
		/// </summary>
		[System.Runtime.InteropServices.DispId(86)]
		[System.Runtime.InteropServices.ComAliasName("System.UInt32")]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		public virtual System.Drawing.Color BorderGrayAreaColor
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("BorderGrayAreaColor", ActiveXInvokeKind.PropertyGet);
				}
				return (System.Drawing.Color)AxHost.GetColorFromOleColor(this.ocx.BorderGrayAreaColor);
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("BorderGrayAreaColor", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.BorderGrayAreaColor = (uint)AxHost.GetOleColorFromColor(value);
			}
		}
		
		/// <summary>
		/// Boolean forwarded to the control. This wrapper keeps no modified flag of its own.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.Runtime.InteropServices.DispId(87)]
		public virtual bool AllowModifiedFlag
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("AllowModifiedFlag", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.AllowModifiedFlag;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("AllowModifiedFlag", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.AllowModifiedFlag = value;
			}
		}

		/// <summary>
		/// Boolean sent straight to the control. It is distinct from OnFocusInvert3D, which is a
		/// separate COM member.
		/// </summary>
		[System.Runtime.InteropServices.DispId(91)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		public virtual bool ThreeDOnFocusInvert
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ThreeDOnFocusInvert", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.ThreeDOnFocusInvert;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ThreeDOnFocusInvert", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.ThreeDOnFocusInvert = value;
			}
		}
		
		/// <summary>
		/// Appearance enum from EditLib, passed through unchanged.
		/// </summary>
		[System.Runtime.InteropServices.DispId(94)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		public virtual EditLib.AppearanceConstants Appearance
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("Appearance", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.Appearance;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("Appearance", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.Appearance = value;
			}
		}
		
		/// <summary>
		/// Enum for the border drop shadow, forwarded as is.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispId(95)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		public virtual EditLib.BorderDropShadowConstants BorderDropShadow
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("BorderDropShadow", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.BorderDropShadow;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("BorderDropShadow", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.BorderDropShadow = value;
			}
		}
		
		/// <summary>
		/// Border drop-shadow color through OLE_COLOR. It is separate from DropShadowColor, which
		/// is another COM member.
		/// </summary>
		[System.Runtime.InteropServices.DispId(96)]
		[System.Runtime.InteropServices.ComAliasName("System.UInt32")]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		public virtual System.Drawing.Color BorderDropShadowColor
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("BorderDropShadowColor", ActiveXInvokeKind.PropertyGet);
				}
				return (System.Drawing.Color)AxHost.GetColorFromOleColor(this.ocx.BorderDropShadowColor);
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("BorderDropShadowColor", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.BorderDropShadowColor = (uint)AxHost.GetOleColorFromColor(value);
			}
		}
		
		/// <summary>
		/// Border drop-shadow width as a short, with no range check.
		/// </summary>
		[System.Runtime.InteropServices.DispId(97)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		public virtual short BorderDropShadowWidth
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("BorderDropShadowWidth", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.BorderDropShadowWidth;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("BorderDropShadowWidth", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.BorderDropShadowWidth = value;
			}
		}
		
		/// <summary>
		/// Frame color converted through OLE_COLOR. It pairs with ThreeDFrameWidth, but the two are
		/// set independently.
		/// </summary>
		[System.Runtime.InteropServices.DispId(98)]
		[System.Runtime.InteropServices.ComAliasName("System.UInt32")]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		public virtual System.Drawing.Color ThreeDFrameColor
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ThreeDFrameColor", ActiveXInvokeKind.PropertyGet);
				}
				return (System.Drawing.Color)AxHost.GetColorFromOleColor(this.ocx.ThreeDFrameColor);
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ThreeDFrameColor", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.ThreeDFrameColor = (uint)AxHost.GetOleColorFromColor(value);
			}
		}
		
		/// <summary>
		/// The only property marked Bindable Default rather than Yes. It is otherwise forwarded as
		/// a string exactly like Value.
		/// </summary>
		[System.Runtime.InteropServices.DispId(92)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Default)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string fpBoundVal
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("fpBoundVal", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.fpBoundVal;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("fpBoundVal", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.fpBoundVal = value;
			}
		}
		
		/// <summary>
		/// Color of the spin buttons, converted through the uint OLE_COLOR mapping.
		/// </summary>
		[System.Runtime.InteropServices.DispId(99)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.ComAliasName("System.UInt32")]
		public virtual System.Drawing.Color ButtonColor
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ButtonColor", ActiveXInvokeKind.PropertyGet);
				}
				return (System.Drawing.Color)AxHost.GetColorFromOleColor(this.ocx.ButtonColor);
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ButtonColor", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.ButtonColor = (uint)AxHost.GetOleColorFromColor(value);
			}
		}
		
		/// <summary>
		/// Boolean forwarded to the control. Any context menu is the control's own, unrelated to
		/// the ContextMenu members of the host.
		/// </summary>
		[System.Runtime.InteropServices.DispId(100)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		public virtual bool AutoMenu
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("AutoMenu", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.AutoMenu;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("AutoMenu", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.AutoMenu = value;
			}
		}
		
		/// <summary>
		/// Button alignment enum, passed through unchanged.
		/// </summary>
		[System.Runtime.InteropServices.DispId(101)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual EditLib.ButtonAlignConstants ButtonAlign
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ButtonAlign", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.ButtonAlign;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("ButtonAlign", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.ButtonAlign = value;
			}
		}
		
		/// <summary>
		/// Font face name as a string. It changes the COM control's font without updating
		/// base.Font, so the Windows Forms Font can lag until the Font getter reads the control
		/// again.
		/// </summary>
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispId(110)]
		public virtual string FontName
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("FontName", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.FontName;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("FontName", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.FontName = value;
			}
		}
		
		/// <summary>
		/// Bold flag on the control's font. Like FontName, it bypasses base.Font.
		/// </summary>
		[System.Runtime.InteropServices.DispId(111)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool FontBold
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("FontBold", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.FontBold;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("FontBold", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.FontBold = value;
			}
		}
		
		/// <summary>
		/// Italic flag forwarded to the control's font only.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispId(112)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		public virtual bool FontItalic
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("FontItalic", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.FontItalic;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("FontItalic", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.FontItalic = value;
			}
		}
		
		/// <summary>
		/// Strikethrough flag forwarded to the control's font only.
		/// </summary>
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.Runtime.InteropServices.DispId(113)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool FontStrikethru
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("FontStrikethru", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.FontStrikethru;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("FontStrikethru", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.FontStrikethru = value;
			}
		}
		
		/// <summary>
		/// Underline flag forwarded to the control's font only.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispId(114)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		public virtual bool FontUnderline
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("FontUnderline", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.FontUnderline;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("FontUnderline", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.FontUnderline = value;
			}
		}
		
		/// <summary>
		/// Point size as a float, for example 9.75f, passed without rounding. base.Font keeps
		/// whatever size it held before.
		/// </summary>
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispId(115)]
		public virtual float FontSize
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("FontSize", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.FontSize;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("FontSize", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.FontSize = value;
			}
		}
		
		/// <summary>
		/// Drop mode enum forwarded as is. It affects the OLE drag events below, not Windows Forms
		/// AllowDrop.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.Runtime.InteropServices.DispId(117)]
		public virtual EditLib.OLEDropModeConstants OLEDropMode
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("OLEDropMode", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.OLEDropMode;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("OLEDropMode", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.OLEDropMode = value;
			}
		}
		
		/// <summary>
		/// Drag mode enum forwarded unchanged. OLEDrag starts a drag explicitly regardless of this
		/// wrapper.
		/// </summary>
		[System.ComponentModel.Bindable(System.ComponentModel.BindableSupport.Yes)]
		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispId(119)]
		public virtual EditLib.OLEDragModeConstants OLEDragMode
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("OLEDragMode", ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.OLEDragMode;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new InvalidActiveXStateException("OLEDragMode", ActiveXInvokeKind.PropertySet);
				}
				this.ocx.OLEDragMode = value;
			}
		}

		
		/// <summary>
		/// Custom accessors replace the compiler-generated ones. MethodImplOptions.Synchronized
		/// locks this instance for each add and remove, so two threads subscribing at once cannot
		/// both read the old chain and lose one handler.
		/// </summary>
		public event _DfpDoubleSingle_OLEStartDragEventHandler OLEStartDrag
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				// Delegate.Combine returns value itself when the field is null and a new multicast
				// delegate otherwise. Adding the same handler twice lists it twice, so it runs
				// twice per raise.
				this.bo = (_DfpDoubleSingle_OLEStartDragEventHandler)System.Delegate.Combine(this.bo, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				// Delegate.Remove drops the last matching occurrence and returns null once the
				// chain is empty, which is what lets the null test in RaiseOnOLEStartDrag skip the
				// call. Removing a handler that was never added leaves the chain unchanged.
				this.bo = (_DfpDoubleSingle_OLEStartDragEventHandler)System.Delegate.Remove(this.bo, value);
			}
		}
		
		/// <summary>
		/// Same synchronized add and remove pattern, over the OLESetData chain.
		/// </summary>
		public event _DfpDoubleSingle_OLESetDataEventHandler OLESetData
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				this.bp = (_DfpDoubleSingle_OLESetDataEventHandler)System.Delegate.Combine(this.bp, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				this.bp = (_DfpDoubleSingle_OLESetDataEventHandler)System.Delegate.Remove(this.bp, value);
			}
		}
		
		/// <summary>
		/// Same pattern over the OLEGiveFeedback chain. Each accessor replaces the field with a new
		/// delegate rather than mutating the old one.
		/// </summary>
		public event _DfpDoubleSingle_OLEGiveFeedbackEventHandler OLEGiveFeedback
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				this.bq = (_DfpDoubleSingle_OLEGiveFeedbackEventHandler)System.Delegate.Combine(this.bq, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				this.bq = (_DfpDoubleSingle_OLEGiveFeedbackEventHandler)System.Delegate.Remove(this.bq, value);
			}
		}
		
		/// <summary>
		/// Same pattern over the OLEDragOver chain.
		/// </summary>
		public event _DfpDoubleSingle_OLEDragOverEventHandler OLEDragOver
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				this.br = (_DfpDoubleSingle_OLEDragOverEventHandler)System.Delegate.Combine(this.br, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				this.br = (_DfpDoubleSingle_OLEDragOverEventHandler)System.Delegate.Remove(this.br, value);
			}
		}
		
		/// <summary>
		/// Same pattern over the OLEDragDrop chain.
		/// </summary>
		public event _DfpDoubleSingle_OLEDragDropEventHandler OLEDragDrop
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				this.bs = (_DfpDoubleSingle_OLEDragDropEventHandler)System.Delegate.Combine(this.bs, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				this.bs = (_DfpDoubleSingle_OLEDragDropEventHandler)System.Delegate.Remove(this.bs, value);
			}
		}
		
		/// <summary>
		/// Same pattern over the OLECompleteDrag chain.
		/// </summary>
		public event _DfpDoubleSingle_OLECompleteDragEventHandler OLECompleteDrag
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				this.bt = (_DfpDoubleSingle_OLECompleteDragEventHandler)System.Delegate.Combine(this.bt, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				this.bt = (_DfpDoubleSingle_OLECompleteDragEventHandler)System.Delegate.Remove(this.bt, value);
			}
		}
		
		/// <summary>
		/// Named with an Event suffix and backed by its own chain, so it is a different event from
		/// the inherited Control.MouseUp, which these handlers never receive.
		/// </summary>
		public event _DfpDoubleSingle_MouseUpEventHandler MouseUpEvent
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				this.bu = (_DfpDoubleSingle_MouseUpEventHandler)System.Delegate.Combine(this.bu, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				this.bu = (_DfpDoubleSingle_MouseUpEventHandler)System.Delegate.Remove(this.bu, value);
			}
		}
		
		/// <summary>
		/// Separate from Control.MouseMove. Subscribing here touches only the MouseMoveEvent chain.
		/// </summary>
		public event _DfpDoubleSingle_MouseMoveEventHandler MouseMoveEvent
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				this.bv = (_DfpDoubleSingle_MouseMoveEventHandler)System.Delegate.Combine(this.bv, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				this.bv = (_DfpDoubleSingle_MouseMoveEventHandler)System.Delegate.Remove(this.bv, value);
			}
		}
		
		/// <summary>
		/// Separate from Control.MouseDown. Handlers take _DfpDoubleSingle_MouseDownEvent, not
		/// MouseEventArgs.
		/// </summary>
		public event _DfpDoubleSingle_MouseDownEventHandler MouseDownEvent
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				this.bw = (_DfpDoubleSingle_MouseDownEventHandler)System.Delegate.Combine(this.bw, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				this.bw = (_DfpDoubleSingle_MouseDownEventHandler)System.Delegate.Remove(this.bw, value);
			}
		}
		
		/// <summary>
		/// Separate from Control.KeyUp, following the same suffix rule as the mouse events.
		/// </summary>
		public event _DfpDoubleSingle_KeyUpEventHandler KeyUpEvent
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				this.bx = (_DfpDoubleSingle_KeyUpEventHandler)System.Delegate.Combine(this.bx, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				this.bx = (_DfpDoubleSingle_KeyUpEventHandler)System.Delegate.Remove(this.bx, value);
			}
		}

		/// <summary>
		/// Separate from Control.KeyPress. Both add and remove are synchronized on this instance.
		/// </summary>
		public event _DfpDoubleSingle_KeyPressEventHandler KeyPressEvent
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				this.bz = (_DfpDoubleSingle_KeyPressEventHandler)System.Delegate.Combine(this.bz, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				this.bz = (_DfpDoubleSingle_KeyPressEventHandler)System.Delegate.Remove(this.bz, value);
			}
		}

		/// <summary>
		/// Separate from Control.KeyDown, backed by its own chain.
		/// </summary>
		public event _DfpDoubleSingle_KeyDownEventHandler KeyDownEvent
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				this.ca = (_DfpDoubleSingle_KeyDownEventHandler)System.Delegate.Combine(this.ca, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				this.ca = (_DfpDoubleSingle_KeyDownEventHandler)System.Delegate.Remove(this.ca, value);
			}
		}

		/// <summary>
		/// Raised only through RaiseOnUserError. Subscribing before the control exists is allowed,
		/// because these accessors never touch ocx.
		/// </summary>
		public event _DfpDoubleSingle_UserErrorEventHandler UserError
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				this.cb = (_DfpDoubleSingle_UserErrorEventHandler)System.Delegate.Combine(this.cb, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				this.cb = (_DfpDoubleSingle_UserErrorEventHandler)System.Delegate.Remove(this.cb, value);
			}
		}
		
		/// <summary>
		/// Raised only through RaiseOnInvalidData. Like every event here, it can be subscribed to
		/// before ocx is set.
		/// </summary>
		public event _DfpDoubleSingle_InvalidDataEventHandler InvalidData
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				this.cc = (_DfpDoubleSingle_InvalidDataEventHandler)System.Delegate.Combine(this.cc, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				this.cc = (_DfpDoubleSingle_InvalidDataEventHandler)System.Delegate.Remove(this.cc, value);
			}
		}

		/// <summary>
		/// No inherited event of this name exists, so no suffix is used.
		/// </summary>
		public event _DfpDoubleSingle_DblClickEventHandler DblClick
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				this.cd = (_DfpDoubleSingle_DblClickEventHandler)System.Delegate.Combine(this.cd, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				this.cd = (_DfpDoubleSingle_DblClickEventHandler)System.Delegate.Remove(this.cd, value);
			}
		}

		/// <summary>
		/// Suffixed to stay apart from the inherited Control.Click, which this chain does not feed.
		/// </summary>
		public event _DfpDoubleSingle_ClickEventHandler ClickEvent
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				this.ce = (_DfpDoubleSingle_ClickEventHandler)System.Delegate.Combine(this.ce, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				this.ce = (_DfpDoubleSingle_ClickEventHandler)System.Delegate.Remove(this.ce, value);
			}
		}

		/// <summary>
		/// Synchronized accessors over the ChangeMode chain.
		/// </summary>
		public event _DfpDoubleSingle_ChangeModeEventHandler ChangeMode
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				this.cf = (_DfpDoubleSingle_ChangeModeEventHandler)System.Delegate.Combine(this.cf, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				this.cf = (_DfpDoubleSingle_ChangeModeEventHandler)System.Delegate.Remove(this.cf, value);
			}
		}

		/// <summary>
		/// Synchronized accessors over the ButtonHit chain.
		/// </summary>
		public event _DfpDoubleSingle_ButtonHitEventHandler ButtonHit
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				this.cg = (_DfpDoubleSingle_ButtonHitEventHandler)System.Delegate.Combine(this.cg, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				this.cg = (_DfpDoubleSingle_ButtonHitEventHandler)System.Delegate.Remove(this.cg, value);
			}
		}
		
		/// <summary>
		/// The designer's default event, named in the class attributes, so double-clicking the
		/// control in the designer creates a handler here.
		/// </summary>
		public event _DfpDoubleSingle_AdvanceEventHandler Advance
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				this.ch = (_DfpDoubleSingle_AdvanceEventHandler)System.Delegate.Combine(this.ch, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				this.ch = (_DfpDoubleSingle_AdvanceEventHandler)System.Delegate.Remove(this.ch, value);
			}
		}
		
		/// <summary>
		/// Uses the standard EventHandler delegate, so any method taking object and EventArgs can
		/// subscribe.
		/// </summary>
		public event System.EventHandler Change
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				this.ci = (System.EventHandler)System.Delegate.Combine(this.ci, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				this.ci = (System.EventHandler)System.Delegate.Remove(this.ci, value);
			}
		}
		
		/// <summary>
		/// Asks the control to start an OLE drag. It throws InvalidActiveXStateException instead of
		/// doing nothing when ocx is null.
		/// </summary>
		public virtual void OLEDrag()
		{
			if ((this.ocx == null))
			{
				throw new InvalidActiveXStateException("OLEDrag", ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.OLEDrag();
		}
		
		/// <summary>
		/// This is the method the constructor registers through SetAboutBoxDelegate. Both that
		/// route and a direct call reach the control's own dialog, and both throw before ocx is
		/// set.
		/// </summary>
		public virtual void AboutBox()
		{
			if ((this.ocx == null))
			{
				throw new InvalidActiveXStateException("AboutBox", ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.AboutBox();
		}
		
		/// <summary>
		/// Returns the contents as a double, while Value and Text return strings. It throws
		/// InvalidActiveXStateException rather than returning 0 when ocx is null.
		/// </summary>
		public virtual double DoubleValue()
		{
			if ((this.ocx == null))
			{
				throw new InvalidActiveXStateException("DoubleValue", ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.DoubleValue();
		}
		
		/// <summary>
		/// AxHost calls this override to connect events. It passes ocx as the event source, so it
		/// can connect only if AttachInterfaces has already stored the interface.
		/// </summary>
		protected override void CreateSink()
		{
			try
			{
				// The multicaster is built with this wrapper, and it is the object handed to the
				// control as the receiver of its events.
				this.eventMulticaster = new AxfpDoubleSingleEventMulticaster(this);
				// ConnectionPointCookie finds the connection point for the _DfpDoubleSingle event
				// interface on ocx and advises the sink. The returned cookie is what DetachSink
				// later uses to disconnect.
				this.cookie = new AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof (EditLib._DfpDoubleSingle));
			}
			catch (System.Exception)
			{
			}
		}

		/// <summary>
		/// AxHost calls this when tearing the control down, to undo the connection made in
		/// CreateSink.
		/// </summary>
		protected override void DetachSink()
		{
			try
			{
				// Disconnect ends the event connection. Any exception here, including one caused
				// by a cookie that CreateSink never assigned, is caught and dropped so teardown
				// continues.
				this.cookie.Disconnect();
			}
			catch (System.Exception)
			{
			}
		}

		/// <summary>
		/// AxHost calls this once the COM object exists. GetOcx returns that object, and the cast
		/// obtains the typed interface that every member forwards to.
		/// </summary>
		protected override void AttachInterfaces()
		{
			try
			{
				// If the object does not implement IfpDoubleSingle, the cast throws, the exception
				// is dropped, and ocx stays null. Later member access then raises
				// InvalidActiveXStateException instead of failing here.
				this.ocx = (IfpDoubleSingle)GetOcx();
			}
			catch (System.Exception)
			{
			}
		}
		/// <summary>
		/// Internal entry points that invoke one handler chain each. The null test skips the call
		/// when nobody has subscribed, and the sender and event object are passed through
		/// unchanged. This one invokes the OLEStartDrag chain.
		/// </summary>
		internal void RaiseOnOLEStartDrag(object sender, _DfpDoubleSingle_OLEStartDragEvent e)
		{
			if (this.bo != null)
			{
				this.bo(sender, e);
			}
		}
	
		/// <summary>
		/// Invokes the OLESetData chain, or nothing while it is null.
		/// </summary>
		internal void RaiseOnOLESetData(object sender, _DfpDoubleSingle_OLESetDataEvent e)
		{
			if (this.bp != null)
			{
				this.bp(sender, e);
			}
		}
	
		/// <summary>
		/// Invokes the OLEGiveFeedback chain with the caller's event object.
		/// </summary>
		internal void RaiseOnOLEGiveFeedback(object sender, _DfpDoubleSingle_OLEGiveFeedbackEvent e)
		{
			if (this.bq != null)
			{
				this.bq(sender, e);
			}
		}
	
		/// <summary>
		/// Invokes the OLEDragOver chain. Handlers run in the order they were added.
		/// </summary>
		internal void RaiseOnOLEDragOver(object sender, _DfpDoubleSingle_OLEDragOverEvent e)
		{
			if (this.br != null)
			{
				this.br(sender, e);
			}
		}
	
		/// <summary>
		/// Invokes the OLEDragDrop chain when it has subscribers.
		/// </summary>
		internal void RaiseOnOLEDragDrop(object sender, _DfpDoubleSingle_OLEDragDropEvent e)
		{
			if (this.bs != null)
			{
				this.bs(sender, e);
			}
		}
	
		/// <summary>
		/// Invokes the OLECompleteDrag chain when it has subscribers.
		/// </summary>
		internal void RaiseOnOLECompleteDrag(object sender, _DfpDoubleSingle_OLECompleteDragEvent e)
		{
			if (this.bt != null)
			{
				this.bt(sender, e);
			}
		}
	
		/// <summary>
		/// Invokes MouseUpEvent handlers only. It does not raise the inherited Control.MouseUp.
		/// </summary>
		internal void RaiseOnMouseUpEvent(object sender, _DfpDoubleSingle_MouseUpEvent e)
		{
			if (this.bu != null)
			{
				this.bu(sender, e);
			}
		}
	
		/// <summary>
		/// Invokes MouseMoveEvent handlers only.
		/// </summary>
		internal void RaiseOnMouseMoveEvent(object sender, _DfpDoubleSingle_MouseMoveEvent e)
		{
			if (this.bv != null)
			{
				this.bv(sender, e);
			}
		}
	
		/// <summary>
		/// Invokes MouseDownEvent handlers only.
		/// </summary>
		internal void RaiseOnMouseDownEvent(object sender, _DfpDoubleSingle_MouseDownEvent e)
		{
			if (this.bw != null)
			{
				this.bw(sender, e);
			}
		}
	
		/// <summary>
		/// Invokes KeyUpEvent handlers with the control's event object.
		/// </summary>
		internal void RaiseOnKeyUpEvent(object sender, _DfpDoubleSingle_KeyUpEvent e)
		{
			if (this.bx != null)
			{
				this.bx(sender, e);
			}
		}
	
		/// <summary>
		/// Invokes KeyPressEvent handlers. Inherited Control key events are untouched.
		/// </summary>
		internal void RaiseOnKeyPressEvent(object sender, _DfpDoubleSingle_KeyPressEvent e)
		{
			if (this.bz != null)
			{
				this.bz(sender, e);
			}
		}
	
		/// <summary>
		/// Invokes KeyDownEvent handlers when any are subscribed.
		/// </summary>
		internal void RaiseOnKeyDownEvent(object sender, _DfpDoubleSingle_KeyDownEvent e)
		{
			if (this.ca != null)
			{
				this.ca(sender, e);
			}
		}
	
		/// <summary>
		/// Invokes UserError handlers when any are subscribed.
		/// </summary>
		internal void RaiseOnUserError(object sender, _DfpDoubleSingle_UserErrorEvent e)
		{
			if (this.cb != null)
			{
				this.cb(sender, e);
			}
		}
	
		/// <summary>
		/// Invokes InvalidData handlers when any are subscribed.
		/// </summary>
		internal void RaiseOnInvalidData(object sender, _DfpDoubleSingle_InvalidDataEvent e)
		{
			if (this.cc != null)
			{
				this.cc(sender, e);
			}
		}
	
		/// <summary>
		/// Invokes DblClick handlers. Nothing happens while that chain is null.
		/// </summary>
		internal void RaiseOnDblClick(object sender, _DfpDoubleSingle_DblClickEvent e)
		{
			if (this.cd != null)
			{
				this.cd(sender, e);
			}
		}
	
		/// <summary>
		/// Invokes ClickEvent handlers, separately from Control.Click.
		/// </summary>
		internal void RaiseOnClickEvent(object sender, _DfpDoubleSingle_ClickEvent e)
		{
			if (this.ce != null)
			{
				this.ce(sender, e);
			}
		}
	
		/// <summary>
		/// Invokes ChangeMode handlers when any are subscribed.
		/// </summary>
		internal void RaiseOnChangeMode(object sender, _DfpDoubleSingle_ChangeModeEvent e)
		{
			if (this.cf != null)
			{
				this.cf(sender, e);
			}
		}
	
		/// <summary>
		/// Invokes ButtonHit handlers when any are subscribed.
		/// </summary>
		internal void RaiseOnButtonHit(object sender, _DfpDoubleSingle_ButtonHitEvent e)
		{
			if (this.cg != null)
			{
				this.cg(sender, e);
			}
		}
	
		/// <summary>
		/// Invokes the handlers of Advance, the designer's default event.
		/// </summary>
		internal void RaiseOnAdvance(object sender, _DfpDoubleSingle_AdvanceEvent e)
		{
			if (this.ch != null)
			{
				this.ch(sender, e);
			}
		}
	
		/// <summary>
		/// Invokes Change handlers with plain EventArgs. It is the last raiser, matching the final
		/// chain field.
		/// </summary>
		internal void RaiseOnChange(object sender, System.EventArgs e)
		{
			if (this.ci != null)
			{
				this.ci(sender, e);
			}
		}
	}
}
