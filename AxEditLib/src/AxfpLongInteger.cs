namespace AxEditLib
{
    using System;
    using System.Diagnostics;
    using System.Windows.Forms;
    using System.ComponentModel;
    using System.Runtime.InteropServices;

    [
        DefaultProperty("Text"),
        DefaultEvent("Advance"),
        AxHost.ClsidAttribute("{dd55d13f-ebf7-11d0-8810-0000c0e5948c}"),
        DesignTimeVisibleAttribute(true)
    ]
    public class AxfpLongInteger :
        AxHost
    {
        private EditLib.IfpLongInteger ocx = null;
        private AxfpLongIntegerEventMulticaster eventMulticaster = null;
        private ConnectionPointCookie cookie = null;
        private _DfpLongInteger_OLEStartDragEventHandler OLEStartDragEvent = null;
        private _DfpLongInteger_OLESetDataEventHandler OLESetDataEvent = null;
        private _DfpLongInteger_OLEGiveFeedbackEventHandler OLEGiveFeedbackEvent = null;
        private _DfpLongInteger_OLEDragOverEventHandler OLEDragOverEvent = null;
        private _DfpLongInteger_OLEDragDropEventHandler OLEDragDropEvent = null;
        private _DfpLongInteger_OLECompleteDragEventHandler OLECompleteDragEvent = null;
        private _DfpLongInteger_MouseUpEventHandler MouseUpEventEvent = null;
        private _DfpLongInteger_MouseMoveEventHandler MouseMoveEventEvent = null;
        private _DfpLongInteger_MouseDownEventHandler MouseDownEventEvent = null;
        private _DfpLongInteger_KeyUpEventHandler KeyUpEventEvent = null;
        private _DfpLongInteger_KeyPressEventHandler KeyPressEventEvent = null;
        private _DfpLongInteger_KeyDownEventHandler KeyDownEventEvent = null;
        private _DfpLongInteger_UserErrorEventHandler UserErrorEvent = null;
        private _DfpLongInteger_InvalidDataEventHandler InvalidDataEvent = null;
        private _DfpLongInteger_DblClickEventHandler DblClickEvent = null;
        private _DfpLongInteger_ClickEventHandler ClickEventEvent = null;
        private _DfpLongInteger_ChangeModeEventHandler ChangeModeEvent = null;
        private _DfpLongInteger_ButtonHitEventHandler ButtonHitEvent = null;
        private _DfpLongInteger_AdvanceEventHandler AdvanceEvent = null;
        private EventHandler ChangeEvent = null;

        public AxfpLongInteger() :
            base("dd55d13f-ebf7-11d0-8810-0000c0e5948c")
        {
            SetAboutBoxDelegate(new AboutBoxDelegate(AboutBox));
        }

        // Summary:
        //     This event occurs when an OLE drag operation is started.
        public event _DfpLongInteger_OLEStartDragEventHandler OLEStartDrag
        {
            add
            {
                this.OLEStartDragEvent += value;
            }
            remove
            {
                this.OLEStartDragEvent -= value;
            }
        }
        // Summary:
        //     This event occurs when the OLE drag/drop operation is set to manual.
        public event _DfpLongInteger_OLESetDataEventHandler OLESetData
        {
            add
            {
                this.OLESetDataEvent += value;
            }
            remove
            {
                this.OLESetDataEvent -= value;
            }
        }
        // Summary:
        //     This event occurs at the source of an OLE drag/drop operation during the drag
        //     operation.
        public event _DfpLongInteger_OLEGiveFeedbackEventHandler OLEGiveFeedback
        {
            add
            {
                this.OLEGiveFeedbackEvent += value;
            }
            remove
            {
                this.OLEGiveFeedbackEvent -= value;
            }
        }
        // Summary:
        //     This event occurs when objects are being dragged to a target that qualifies
        //     as a valid target.
        public event _DfpLongInteger_OLEDragOverEventHandler OLEDragOver
        {
            add
            {
                this.OLEDragOverEvent += value;
            }
            remove
            {
                this.OLEDragOverEvent -= value;
            }
        }
        // Summary:
        //     This event occurs when objects being dragged are released over a target that
        //     qualifies as a valid target.
        public event _DfpLongInteger_OLEDragDropEventHandler OLEDragDrop
        {
            add
            {
                this.OLEDragDropEvent += value;
            }
            remove
            {
                this.OLEDragDropEvent -= value;
            }
        }
        // Summary:
        //     This event occurs at the source of a drag-and-drop operation after it has served
        //     its purpose allowing clean up operations to occur
        public event _DfpLongInteger_OLECompleteDragEventHandler OLECompleteDrag
        {
            add
            {
                this.OLECompleteDragEvent += value;
            }
            remove
            {
                this.OLECompleteDragEvent -= value;
            }
        }
        // Summary:
        //     This event occurs when a mouse button is released while the pointer is over
        //     a control.
        public event _DfpLongInteger_MouseUpEventHandler MouseUpEvent
        {
            add
            {
                this.MouseUpEventEvent += value;
            }
            remove
            {
                this.MouseUpEventEvent -= value;
            }
        }
        // Summary:
        //     This event occurs when the mouse pointer moves over a control.
        public event _DfpLongInteger_MouseMoveEventHandler MouseMoveEvent
        {
            add
            {
                this.MouseMoveEventEvent += value;
            }
            remove
            {
                this.MouseMoveEventEvent -= value;
            }
        }
        // Summary:
        //     This event occurs when a mouse button is pressed while the pointer is over
        //     a control.
        public event _DfpLongInteger_MouseDownEventHandler MouseDownEvent
        {
            add
            {
                this.MouseDownEventEvent += value;
            }
            remove
            {
                this.MouseDownEventEvent -= value;
            }
        }
        // Summary:
        //     This event occurs when a key is released while a control has the focus.
        public event _DfpLongInteger_KeyUpEventHandler KeyUpEvent
        {
            add
            {
                this.KeyUpEventEvent += value;
            }
            remove
            {
                this.KeyUpEventEvent -= value;
            }
        }
        // Summary:
        //     This event occurs when the <ENTER> key is pressed or if the control has the
        //     TabKeyPreProcess method and a tab alpha character is entered or when the control
        //     has the KeyPress method implemented and any character is entered.
        public event _DfpLongInteger_KeyPressEventHandler KeyPressEvent
        {
            add
            {
                this.KeyPressEventEvent += value;
            }
            remove
            {
                this.KeyPressEventEvent -= value;
            }
        }
        // Summary:
        //     This event occurs when a key is pressed while a control has the focus.
        public event _DfpLongInteger_KeyDownEventHandler KeyDownEvent
        {
            add
            {
                this.KeyDownEventEvent += value;
            }
            remove
            {
                this.KeyDownEventEvent -= value;
            }
        }
        // Summary:
        //     This event occurs when a user tries to enter an invalid data entry.
        public event _DfpLongInteger_UserErrorEventHandler UserError
        {
            add
            {
                this.UserErrorEvent += value;
            }
            remove
            {
                this.UserErrorEvent -= value;
            }
        }
        // Summary:
        //     This event occurs after the control loses focus and if invalid data was entered.
        public event _DfpLongInteger_InvalidDataEventHandler InvalidData
        {
            add
            {
                this.InvalidDataEvent += value;
            }
            remove
            {
                this.InvalidDataEvent -= value;
            }
        }
        // Summary:
        //     This event occurs when a person double-clicks a mouse button while the pointer
        //     is over a form and then releases the button.
        public event _DfpLongInteger_DblClickEventHandler DblClick
        {
            add
            {
                this.DblClickEvent += value;
            }
            remove
            {
                this.DblClickEvent -= value;
            }
        }
        // Summary:
        //     This event occurs when a mouse button is pressed and released.
        public event _DfpLongInteger_ClickEventHandler ClickEvent
        {
            add
            {
                this.ClickEventEvent += value;
            }
            remove
            {
                this.ClickEventEvent -= value;
            }
        }
        // Summary:
        //     This event occurs when the ControlType, EditMode or other display modifiers
        //     ie. ValueMask, TextMask, etc affect display mode.
        public event _DfpLongInteger_ChangeModeEventHandler ChangeMode
        {
            add
            {
                this.ChangeModeEvent += value;
            }
            remove
            {
                this.ChangeModeEvent -= value;
            }
        }
        // Summary:
        //     This event occurs when the Custom Button is hit.
        public event _DfpLongInteger_ButtonHitEventHandler ButtonHit
        {
            add
            {
                this.ButtonHitEvent += value;
            }
            remove
            {
                this.ButtonHitEvent -= value;
            }
        }
        // Summary:
        //     This event occurs when the control recognizes it needs to advance to the next
        //     control.
        public event _DfpLongInteger_AdvanceEventHandler Advance
        {
            add
            {
                this.AdvanceEvent += value;
            }
            remove
            {
                this.AdvanceEvent -= value;
            }
        }
        // Summary:
        //     This event occurs when the object is updated with new data.
        public new event EventHandler Change
        {
            add
            {
                this.ChangeEvent += value;
            }
            remove
            {
                this.ChangeEvent -= value;
            }
        }

        // Summary:
        //     Start the OLE Drag Operation.
        //
        // Parameters:
        //   AllowedEffects:
        //     Effects to be allowed for the drag operation (Copy, Move, None).
        //
        // Remarks:
        //
        // Syntax:     
        //    
        // Start the OLE Drag Operation.
        // [Visual Basic]
        // object.OLEDrag 
        public virtual void OLEDrag()
        {
            // Enhanced Validation
            if (this.ocx == null)
            {
                throw new InvalidActiveXStateException("OLEDrag", ActiveXInvokeKind.MethodInvoke);
            }

            this.ocx.OLEDrag();
        }
        // Summary:
        //     To popup the about box
        //
        // Returns:
        //     void
        //
        // Remarks:
        //
        // Syntax:     
        //    
        // To popup the about box
        // [Visual Basic]
        // object.AboutBox
        public virtual void AboutBox()
        {
            // Enhanced Validation
            if (this.ocx == null)
            {
                throw new InvalidActiveXStateException("AboutBox", ActiveXInvokeKind.MethodInvoke);
            }

            this.ocx.AboutBox();
        }
        // Summary:
        //     Long representation of the value entered.
        //
        // Returns:
        //
        //
        // Syntax:     
        //    
        // Long representation of the value entered.
        // [Visual Basic]
        // object.LongValue
        public virtual int LongValue()
        {
            // Enhanced Validation
            if (this.ocx == null)
            {
                throw new InvalidActiveXStateException("LongValue", ActiveXInvokeKind.MethodInvoke);
            }

            return this.ocx.LongValue();
        }

        /// <summary>
        /// Creates the sink
        /// </summary>
        protected override void CreateSink()
        {
            try
            {
                // Attach the event handler manager to the
                // ocx which will provide connection point services.
                eventMulticaster = new AxfpLongIntegerEventMulticaster(this);
                cookie = new ConnectionPointCookie(ocx, eventMulticaster, typeof(EditLib._DfpLongInteger));
            }
            catch (Exception)
            {
                Debug.Fail("Failed to create connection point");
            }
        }

        /// <summary>
        /// Detaches the sink
        /// </summary>
        protected override void DetachSink()
        {
            try
            {
                // first detach the event handler manager object.
                cookie.Disconnect();
            }
            catch (Exception)
            {
                Debug.Fail("Failed to detach");
            }
        }

        /// <summary>
        /// Attach interfaces
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                ocx = (EditLib.IfpLongInteger)GetOcx();
            }
            catch (Exception)
            {
                Debug.Fail("Failed to attach interfaces.");
            }
        }

        // Summary:
        //     Determines the text displayed in the control. The Text value is identical to
        //     the Value property.
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [Browsable(true)]
        [DispId(0)]
        public override string Text
        {
            get
            {
                if ((ocx != null) && (PropsValid())) { return ocx.Text; } else { return base.Text; }
            }
            set
            {
                base.Text = value;
                if (ocx != null) {ocx.Text = value;}
            }
        }
        // Summary:
        //     Specifies whether the control responds to user-generated events. When this
        //     value is TRUE (default), the control responds normally for all events to which
        //     it has been programmed. Setting Enabled to FALSE disables the control
        //     and dims it (or its icon). Use the Enabled property to disable a control at
        //     run time or to make its caption unavailable.
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [Browsable(true)]
        [DispId(-514)]
        public override bool Enabled
        {
            get
            {
                if ((ocx != null) && (PropsValid())){ return ocx.Enabled; } else { return base.Enabled; }
            }
            set
            {
                base.Enabled = value;
                if (ocx != null) {ocx.Enabled = value;}
            }
        }
        // Summary:
        //     Specifies a custom mouse icon. Sets a custom mouse icon. To set a custom mouse
        //     icon, MousePointer must be set to Custom (99).
        //
        // Returns:
        //     A System.Drawing.Image representing the MouseIcon
        //
        // Syntax:     
        //    
        // [Visual Basic]
        // object.MouseIcon[ = image]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(-522)]
        [ComAliasName("stdole.IPictureDisp")]
        public virtual System.Drawing.Image MouseIcon
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("MouseIcon", ActiveXInvokeKind.PropertyGet);
                }

                return GetPictureFromIPicture(ocx.MouseIcon);
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("MouseIcon", ActiveXInvokeKind.PropertySet);
                }

                ocx.MouseIcon = (stdole.IPictureDisp)GetIPictureFromPicture(value);
            }
        }
        // Summary:
        //     Determines the type of mouse pointer displayed when over part of an object.
        //
        // Returns:
        //
        //
        // Syntax:     
        //    
        // [Visual Basic]
        // object.MousePointer[ = integer]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(-521)]
        public virtual EditLib.MousePointerConstants MousePointer
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("MousePointer", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.MousePointer;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("MousePointer", ActiveXInvokeKind.PropertySet);
                }

                ocx.MousePointer = value;
            }
        }
        // Summary:
        //     Returns or sets the font for an object.
        //
        // Returns:
        //     A System.Drawing.Font representing the Font
        //
        // Syntax:     
        //    
        // [Visual Basic]
        // object.Font([ = StdFont])
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [Browsable(true)]
        [DispId(-512)]
        [ComAliasName("stdole.IFontDisp")]
        public override System.Drawing.Font Font
        {
            get
            {
                if ((ocx != null) && (PropsValid())){ return GetFontFromIFont(ocx.Font); } else { return base.Font; }
            }
            set
            {
                base.Font = value;
                if (ocx != null) {ocx.Font = (stdole.IFontDisp)GetIFontFromFont(value);}
            }
        }
        // Summary:
        //     Indicates whether the user can move the focus to the control with the TAB key.
        //
        // Returns:
        //
        //
        // Syntax:     
        //    
        // Indicates whether the user can move the focus to the control with the TAB key.
        // [Visual Basic]
        // object.TabStop[ = boolean]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [Browsable(true)]
        [DispId(-516)]
        public virtual bool TabStop
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("TabStop", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.TabStop;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("TabStop", ActiveXInvokeKind.PropertySet);
                }

                ocx.TabStop = value;
            }
        }
        // Summary:
        //     Returns a value that uniquely identifies a window.
        //
        // Returns:
        //
        //
        // Syntax:     
        //    
        // Returns a value that uniquely identifies a window.
        // [Visual Basic]
        // object.hWnd
        [ComAliasName("System.Int32")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [Browsable(false)]
        [DispId(-515)]
        public virtual int hWnd
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("hWnd", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.hWnd;
            }
        }
        // Summary:
        //     The color displayed as a background for the text. Returns or sets a value that
        //     determines the background color of a control.
        //
        // Returns:
        //     The color displayed in the background of a control.
        //
        // Syntax:     
        //    
        // [Visual Basic]
        // object.CtlBackColor[ = value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.UInt32")]
        [Bindable(true)]
        [DispId(7)]
        public virtual System.Drawing.Color CtlBackColor
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("CtlBackColor", ActiveXInvokeKind.PropertyGet);
                }

                return GetColorFromOleColor(ocx.BackColor);
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("CtlBackColor", ActiveXInvokeKind.PropertySet);
                }

                ocx.BackColor = GetOleColorFromColor(value);
            }
        }
        // Summary:
        //     The color displayed for the text. Returns or sets a value that
        //     determines the foreground color of a control.
        //
        // Returns:
        //     The color displayed in the foreground of a control.
        //
        // Syntax:     
        //    
        // [Visual Basic]
        // object.CtlForeColor[ = value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.UInt32")]
        [Bindable(true)]
        [DispId(8)]
        public virtual System.Drawing.Color CtlForeColor
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("CtlForeColor", ActiveXInvokeKind.PropertyGet);
                }

                return GetColorFromOleColor(ocx.ForeColor);
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("CtlForeColor", ActiveXInvokeKind.PropertySet);
                }

                ocx.ForeColor = GetOleColorFromColor(value);
            }
        }
        // Summary:
        //     Determines the 3D style applied to controls on a Form object.
        //
        // Returns:
        //
        //
        // Syntax:     
        //    
        // Determines the 3D style applied to controls on a Form object.
        // [Visual Basic]
        // object.ThreeDInsideStyle[ = value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(9)]
        public virtual EditLib.ThreeDStylesConstants ThreeDInsideStyle
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ThreeDInsideStyle", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.ThreeDInsideStyle;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ThreeDInsideStyle", ActiveXInvokeKind.PropertySet);
                }

                ocx.ThreeDInsideStyle = value;
            }
        }
        // Summary:
        //     Returns or sets the highlight 3D color of a spin control.
        //
        // Returns:
        //     A System.Drawing.Color representing the highlight 3D color of a spin control.
        //
        // Syntax:     
        //    
        // [Visual Basic] Sets and returns the highlight 3D color of a spin control.
        // [Visual Basic]
        // object.ThreeDInsideHighlightColor[= value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(10)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color ThreeDInsideHighlightColor
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ThreeDInsideHighlightColor", ActiveXInvokeKind.PropertyGet);
                }

                return GetColorFromOleColor(ocx.ThreeDInsideHighlightColor);
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ThreeDInsideHighlightColor", ActiveXInvokeKind.PropertySet);
                }

                ocx.ThreeDInsideHighlightColor = GetOleColorFromColor(value);
            }
        }
        // Summary:
        //     Returns or sets the shadow 3D color of a spin control.
        //
        // Returns:
        //     A System.Drawing.Color representing the shadow 3D color of a spin control.
        //
        // Syntax:     
        //    
        // [Visual Basic] Sets and returns the shadow 3D color of a spin control.
        // [Visual Basic]
        // object.ThreeDInsideShadowColor[= value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(11)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color ThreeDInsideShadowColor
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ThreeDInsideShadowColor", ActiveXInvokeKind.PropertyGet);
                }

                return GetColorFromOleColor(ocx.ThreeDInsideShadowColor);
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ThreeDInsideShadowColor", ActiveXInvokeKind.PropertySet);
                }

                ocx.ThreeDInsideShadowColor = GetOleColorFromColor(value);
            }
        }
        // Summary:
        //     Returns or sets the width of the 3D effect for the interior of the object.
        //
        // Returns:
        //     A System.Int16 indicating the width of the 3D effect, in pixels
        //
        // Syntax:     
        //    
        // [Visual Basic] Sets and returns the width of the 3D effect for the interior
        // of the object.
        // [Visual Basic]
        // object.ThreeDInsideWidth[= value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(12)]
        public virtual short ThreeDInsideWidth
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ThreeDInsideWidth", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.ThreeDInsideWidth;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ThreeDInsideWidth", ActiveXInvokeKind.PropertySet);
                }

                ocx.ThreeDInsideWidth = value;
            }
        }
        // Summary:
        //     Determines the 3D style applied to controls on a Form object.
        //
        // Returns:
        //
        //
        // Syntax:     
        //    
        // [Visual Basic] Determines the 3D style applied to controls on a Form object.
        // [Visual Basic]
        // object.ThreeDOutsideStyle[= value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(13)]
        public virtual EditLib.ThreeDStylesConstants ThreeDOutsideStyle
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ThreeDOutsideStyle", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.ThreeDOutsideStyle;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ThreeDOutsideStyle", ActiveXInvokeKind.PropertySet);
                }

                ocx.ThreeDOutsideStyle = value;
            }
        }
        // Summary:
        //     Returns or sets the highlight 3D color of a spin control.
        //
        // Returns:
        //     A System.Drawing.Color representing the highlight 3D color of a spin control.
        //
        // Syntax:     
        //    
        // [Visual Basic] Sets and returns the highlight 3D color of an object.
        // [Visual Basic]
        // object.ThreeDOutsideHighlightColor[= value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(14)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color ThreeDOutsideHighlightColor
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ThreeDOutsideHighlightColor", ActiveXInvokeKind.PropertyGet);
                }

                return GetColorFromOleColor(ocx.ThreeDOutsideHighlightColor);
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ThreeDOutsideHighlightColor", ActiveXInvokeKind.PropertySet);
                }

                ocx.ThreeDOutsideHighlightColor = GetOleColorFromColor(value);
            }
        }
        // Summary:
        //     Returns or sets the shadow 3D color of a spin control.
        //
        // Returns:
        //     A System.Drawing.Color representing the shadow 3D color of a spin control.
        //
        // Syntax:     
        //    
        // [Visual Basic] Sets and returns the shadow 3D color of an object.
        // [Visual Basic]
        // object.ThreeDOutsideShadowColor[= value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(15)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color ThreeDOutsideShadowColor
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ThreeDOutsideShadowColor", ActiveXInvokeKind.PropertyGet);
                }

                return GetColorFromOleColor(ocx.ThreeDOutsideShadowColor);
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ThreeDOutsideShadowColor", ActiveXInvokeKind.PropertySet);
                }

                ocx.ThreeDOutsideShadowColor = GetOleColorFromColor(value);
            }
        }
        // Summary:
        //     Returns or sets the width of the 3D effect for the exterior of the object.
        //
        // Returns:
        //     A System.Int16 indicating the width of the 3D effect, in pixels
        //
        // Syntax:     
        //    
        // [Visual Basic] Sets and returns the width of the 3D effect for the exterior
        // of the object.
        // [Visual Basic]
        // object.ThreeDOutsideWidth[= value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(16)]
        public virtual short ThreeDOutsideWidth
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ThreeDOutsideWidth", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.ThreeDOutsideWidth;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ThreeDOutsideWidth", ActiveXInvokeKind.PropertySet);
                }

                ocx.ThreeDOutsideWidth = value;
            }
        }
        // Summary:
        //     Returns or sets the width of the 3D effect for the frame surrounding the object.
        //
        // Returns:
        //     A System.Int16 indicating the width of the 3D effect, in pixels
        //
        // Syntax:     
        //    
        // [Visual Basic] Sets and returns the width of the 3D effect for the frame surrounding
        // the object.
        // [Visual Basic]
        // object.ThreeDFrameWidth[= value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(17)]
        public virtual short ThreeDFrameWidth
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ThreeDFrameWidth", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.ThreeDFrameWidth;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ThreeDFrameWidth", ActiveXInvokeKind.PropertySet);
                }

                ocx.ThreeDFrameWidth = value;
            }
        }
        // Summary:
        //     Indicates the border style for a control.
        //
        // Returns:
        //     Indicates the border style for a control.
        //
        // Syntax:     
        //    
        // Indicates whether to show the borders around the control.
        // [Visual Basic]
        // object.BorderStyle[ = bordertype]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(18)]
        public virtual EditLib.BorderStyleConstants BorderStyle
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("BorderStyle", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.BorderStyle;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("BorderStyle", ActiveXInvokeKind.PropertySet);
                }

                ocx.BorderStyle = value;
            }
        }
        // Summary:
        //     Returns or sets the border style color.
        //
        // Returns:
        //     Returns or sets the border style color.
        //
        // Syntax:     
        //    
        // [Visual Basic] Returns or sets the border style color.
        // [Visual Basic]
        // object.BorderColor[ =color]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.UInt32")]
        [Bindable(true)]
        [DispId(19)]
        public virtual System.Drawing.Color BorderColor
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("BorderColor", ActiveXInvokeKind.PropertyGet);
                }

                return GetColorFromOleColor(ocx.BorderColor);
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("BorderColor", ActiveXInvokeKind.PropertySet);
                }

                ocx.BorderColor = GetOleColorFromColor(value);
            }
        }
        // Summary:
        //     Returns or sets the width of the border.
        //
        // Returns:
        //
        //
        // Syntax:     
        //    
        // Returns or sets the width of the border.
        // [Visual Basic]
        // object.BorderWidth[ = integer]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(20)]
        public virtual short BorderWidth
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("BorderWidth", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.BorderWidth;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("BorderWidth", ActiveXInvokeKind.PropertySet);
                }

                ocx.BorderWidth = value;
            }
        }
        // Summary:
        //     Indicates whether the Custom Button is disabled.
        //
        // Returns:
        //     Indicates whether the Custom Button is disabled.
        //
        // Syntax:     
        //    
        // [Visual Basic]
        // object.ButtonDisable[ = status]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(21)]
        public virtual bool ButtonDisable
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ButtonDisable", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.ButtonDisable;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ButtonDisable", ActiveXInvokeKind.PropertySet);
                }

                ocx.ButtonDisable = value;
            }
        }
        // Summary:
        //     Indicates whether the Custom Button is hidden.
        //
        // Returns:
        //     Indicates whether the Custom Button is hidden.
        //
        // Syntax:     
        //    
        // [Visual Basic]
        // object.ButtonHide[ = status]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(22)]
        public virtual bool ButtonHide
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ButtonHide", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.ButtonHide;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ButtonHide", ActiveXInvokeKind.PropertySet);
                }

                ocx.ButtonHide = value;
            }
        }
        // Summary:
        //     Indicates that the button will refresh or that update will happen automatically
        //     on pressing the button (up or down).
        //
        // Returns:
        //     Indicates that the button will refresh or that update will happen automatically
        //     on pressing the button (up or down).
        //
        // Syntax:     
        //    
        // [Visual Basic]
        // object.ButtonIncrement[ =value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(23)]
        public virtual short ButtonIncrement
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ButtonIncrement", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.ButtonIncrement;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ButtonIncrement", ActiveXInvokeKind.PropertySet);
                }

                ocx.ButtonIncrement = value;
            }
        }
        // Summary:
        //     Position in the navigational order of the object.
        //
        // Returns:
        //
        //
        // Syntax:     
        //    
        // Position in the navigational order of the object.
        // [Visual Basic]
        // object.ButtonIndex[ = integer]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(24)]
        public virtual short ButtonIndex
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ButtonIndex", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.ButtonIndex;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ButtonIndex", ActiveXInvokeKind.PropertySet);
                }

                ocx.ButtonIndex = value;
            }
        }
        // Summary:
        //     Indicates the minimum relative value the Custom Button can hold.
        //
        // Returns:
        //     Indicates the minimum relative value the Custom Button can hold.
        //
        // Syntax:     
        //    
        // [Visual Basic]
        // object.ButtonMin[ =value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(25)]
        public virtual short ButtonMin
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ButtonMin", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.ButtonMin;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ButtonMin", ActiveXInvokeKind.PropertySet);
                }

                ocx.ButtonMin = value;
            }
        }
        // Summary:
        //     Indicates the maximum relative value that the Custom Button can hold.
        //
        // Returns:
        //     Indicates the maximum relative value that the Custom Button can hold
        //
        // Syntax:     
        //    
        // [Visual Basic]
        // object.ButtonMax[ =value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(26)]
        public virtual short ButtonMax
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ButtonMax", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.ButtonMax;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ButtonMax", ActiveXInvokeKind.PropertySet);
                }

                ocx.ButtonMax = value;
            }
        }
        // Summary:
        //     Returns or sets a value that determines the appearance of the Button portion
        //     of a control.
        //
        // Returns:
        //     Returns or sets a value that determines the appearance of the Button portion
        //     of a control.
        //
        // Syntax:     
        //    
        // [Visual Basic]
        // object.ButtonStyle[ = value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(27)]
        public virtual EditLib.ButtonStyleConstants ButtonStyle
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ButtonStyle", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.ButtonStyle;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ButtonStyle", ActiveXInvokeKind.PropertySet);
                }

                ocx.ButtonStyle = value;
            }
        }
        // Summary:
        //     Determines how many pixels to use to display the custom button.
        //
        // Returns:
        //     Determines how many pixels to use to display the custom button.
        //
        // Syntax:     
        //    
        // [Visual Basic]
        // object.ButtonWidth[ = value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(28)]
        public virtual short ButtonWidth
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ButtonWidth", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.ButtonWidth;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ButtonWidth", ActiveXInvokeKind.PropertySet);
                }

                ocx.ButtonWidth = value;
            }
        }
        // Summary:
        //     Indicates whether the Custom Button wraps at the minimum and maximum ends of
        //     the scale.
        //
        // Returns:
        //     Indicates whether the Custom Button wraps at the minimum and maximum ends of
        //     the scale
        //
        // Syntax:     
        //    
        // Indicates whether the Custom Button wraps at the minimum and maximum ends of
        // the scale.
        // [Visual Basic]
        // object.ButtonWrap[= value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(29)]
        public virtual bool ButtonWrap
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ButtonWrap", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.ButtonWrap;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ButtonWrap", ActiveXInvokeKind.PropertySet);
                }

                ocx.ButtonWrap = value;
            }
        }
        // Summary:
        //     Indicates whether a 3D effect is to be used to distingish the operative control.
        //
        //
        // Returns:
        //     Indicates whether a 3D effect is to be used to distingish the operative control.
        //
        // Syntax:     
        //    
        // Indicates whether a 3D effect is to be used to distingish the operative control.
        // [Visual Basic]
        // object.OnFocusInvert3D[ = boolean]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(30)]
        public virtual bool OnFocusInvert3D
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("OnFocusInvert3D", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.OnFocusInvert3D;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("OnFocusInvert3D", ActiveXInvokeKind.PropertySet);
                }

                ocx.OnFocusInvert3D = value;
            }
        }
        // Summary:
        //     Indicates whether the operative control has a drop shadow if it is an OCX and
        //     is the ActiveX container.
        //
        // Returns:
        //     Indicates whether the operative control has a drop shadow if it is an OCX and
        //     is the ActiveX container.
        //
        // Syntax:     
        //    
        // Indicates whether the operative control has a drop shadow if it is an OCX and
        // is the ActiveX container.
        // [Visual Basic]
        // object.OnFocusShadow[ = boolean]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(31)]
        public virtual bool OnFocusShadow
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("OnFocusShadow", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.OnFocusShadow;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("OnFocusShadow", ActiveXInvokeKind.PropertySet);
                }

                ocx.OnFocusShadow = value;
            }
        }
        // Summary:
        //     Returns or sets the shadow color of a drop shadow.
        //
        // Returns:
        //     A System.Drawing.Color representing the color of the drop shadow.
        //
        // Syntax:     
        //    
        // [Visual Basic] Returns or sets the shadow color of a drop shadow.
        // [Visual Basic]
        // object.DropShadowColor[= value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(32)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color DropShadowColor
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("DropShadowColor", ActiveXInvokeKind.PropertyGet);
                }

                return GetColorFromOleColor(ocx.DropShadowColor);
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("DropShadowColor", ActiveXInvokeKind.PropertySet);
                }

                ocx.DropShadowColor = GetOleColorFromColor(value);
            }
        }
        // Summary:
        //     Returns or sets the width of the drop shadow offset.
        //
        // Returns:
        //     A System.Int16 indicating the width of the drop shadow offset, in pixels
        //
        // Syntax:     
        //    
        // [Visual Basic] Returns or sets the width of the drop shadow offset.
        // [Visual Basic]
        // object.DropShadowWidth[= value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(33)]
        public virtual short DropShadowWidth
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("DropShadowWidth", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.DropShadowWidth;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("DropShadowWidth", ActiveXInvokeKind.PropertySet);
                }

                ocx.DropShadowWidth = value;
            }
        }
        // Summary:
        //     Indicates whether the text comes forward in a 3D effect to simulate pressure
        //     being applied.
        //
        // Returns:
        //
        //
        // Syntax:     
        //    
        // Indicates whether the text comes forward in a 3D effect to simulate pressure
        // being applied.
        // [Visual Basic]
        // object.ThreeDText[ = value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(34)]
        public virtual EditLib.ThreeDTextConstants ThreeDText
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ThreeDText", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.ThreeDText;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ThreeDText", ActiveXInvokeKind.PropertySet);
                }

                ocx.ThreeDText = value;
            }
        }
        // Summary:
        //     Returns or sets the 3D highlight color of the text when a control is in Shadow
        //     3D Mode.
        //
        // Returns:
        //     A System.Drawing.Color representing Returns or sets the 3D highlight color
        //     of the text when a control is in Shadow 3D Mode.
        //
        // Syntax:     
        //    
        // [Visual Basic] Returns or sets the 3D highlight color of the text when a control
        // is in Shadow 3D Mode.
        // [Visual Basic]
        // object.ThreeDTextHighlightColor[= value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(35)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color ThreeDTextHighlightColor
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ThreeDTextHighlightColor", ActiveXInvokeKind.PropertyGet);
                }

                return GetColorFromOleColor(ocx.ThreeDTextHighlightColor);
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ThreeDTextHighlightColor", ActiveXInvokeKind.PropertySet);
                }

                ocx.ThreeDTextHighlightColor = GetOleColorFromColor(value);
            }
        }
        // Summary:
        //     Returns or sets the 3D shadow color of the text when a control is in Shadow
        //     3D Mode.
        //
        // Returns:
        //     A System.Drawing.Color representing Indicates the shadow color of the text
        //     when a control is in Shadow 3D Mode.
        //
        // Syntax:     
        //    
        // [Visual Basic] Returns or sets the 3D shadow color of the text when a control
        // is in Shadow 3D Mode.
        // [Visual Basic]
        // object.ThreeDTextShadowColor[= value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(36)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color ThreeDTextShadowColor
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ThreeDTextShadowColor", ActiveXInvokeKind.PropertyGet);
                }

                return GetColorFromOleColor(ocx.ThreeDTextShadowColor);
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ThreeDTextShadowColor", ActiveXInvokeKind.PropertySet);
                }

                ocx.ThreeDTextShadowColor = GetOleColorFromColor(value);
            }
        }
        // Summary:
        //     Indicates the number of pixels that the offset will be from the surface of
        //     the text to simulate pressure.
        //
        // Returns:
        //     Indicates the number of pixels that the offset will be from the surface of
        //     the text to simulate pressure.
        //
        // Syntax:     
        //    
        // Indicates the number of pixels that the offset will be from the surface of the
        // text to simulate pressure.
        // [Visual Basic]
        // object.ThreeDTextOffset[ = value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(37)]
        public virtual short ThreeDTextOffset
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ThreeDTextOffset", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.ThreeDTextOffset;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ThreeDTextOffset", ActiveXInvokeKind.PropertySet);
                }

                ocx.ThreeDTextOffset = value;
            }
        }
        // Summary:
        //     Sets the action to be taken by the control when the action method has been
        //     invoked.
        //
        // Returns:
        //     Currently not used
        //
        // Syntax:     
        //    
        // Sets the action to be taken by the control when the action method has been invoked.
        // [Visual Basic]
        // object.Action
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(38)]
        public virtual short Action
        {
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("Action", ActiveXInvokeKind.PropertySet);
                }

                ocx.Action = value;
            }
        }
        // Summary:
        //     Indicates the horizontal positioning of the text within the control.
        //
        // Returns:
        //     Indicates the horizontal positioning of the text within the control.
        //
        // Syntax:     
        //    
        // Indicates the horizontal positioning of the text within the control.
        // [Visual Basic]
        // object.AlignTextH[ = bordertype]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(39)]
        public virtual EditLib.AlignTextHConstants AlignTextH
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("AlignTextH", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.AlignTextH;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("AlignTextH", ActiveXInvokeKind.PropertySet);
                }

                ocx.AlignTextH = value;
            }
        }
        // Summary:
        //     Indicates the vertical positioning of the text within the control.
        //
        // Returns:
        //     Indicates the vertical positioning of the text within the control.
        //
        // Syntax:     
        //    
        // Indicates the vertical positioning of the text within the control.
        // [Visual Basic]
        // object.AlignTextV[ = value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(40)]
        public virtual EditLib.AlignTextVConstants AlignTextV
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("AlignTextV", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.AlignTextV;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("AlignTextV", ActiveXInvokeKind.PropertySet);
                }

                ocx.AlignTextV = value;
            }
        }
        // Summary:
        //     Indicates whether the control converts empty strings to null values.
        //
        // Returns:
        //     Indicates whether the control converts empty strings to null values.
        //
        // Syntax:     
        //    
        // Indicates whether the control converts empty strings to null values.
        // [Visual Basic]
        // object.AllowNull[= boolean]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(41)]
        public virtual bool AllowNull
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("AllowNull", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.AllowNull;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("AllowNull", ActiveXInvokeKind.PropertySet);
                }

                ocx.AllowNull = value;
            }
        }
        // Summary:
        //     Allows what characters can be entered from the keyboard such as special keys.
        //
        // Returns:
        //     Allows what characters can be entered from the keyboard such as special keys.
        //
        // Syntax:     
        //    
        // [Visual Basic]
        // object.NoSpecialKeys[= specialkeytype]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(42)]
        public virtual EditLib.NoSpecialKeysConstants NoSpecialKeys
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("NoSpecialKeys", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.NoSpecialKeys;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("NoSpecialKeys", ActiveXInvokeKind.PropertySet);
                }

                ocx.NoSpecialKeys = value;
            }
        }
        // Summary:
        //     Indicates whether the caret moves to the next control after the value in the
        //     control is complete.
        //
        // Returns:
        //     Indicates whether the caret moves to the next control after the value in the
        //     control is complete.
        //
        // Syntax:     
        //    
        // [Visual Basic]
        // object.AutoAdvance[= boolean]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(43)]
        public virtual bool AutoAdvance
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("AutoAdvance", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.AutoAdvance;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("AutoAdvance", ActiveXInvokeKind.PropertySet);
                }

                ocx.AutoAdvance = value;
            }
        }
        // Summary:
        //     Indicates that an audible tone is to be produced when an invalid data entry
        //     is made.
        //
        // Returns:
        //     Indicates that an audible tone is to be produced when an invalid data entry
        //     is made.
        //
        // Syntax:     
        //    
        // [Visual Basic]
        // object.AutoBeep[= boolean]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(44)]
        public virtual bool AutoBeep
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("AutoBeep", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.AutoBeep;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("AutoBeep", ActiveXInvokeKind.PropertySet);
                }

                ocx.AutoBeep = value;
            }
        }
        // Summary:
        //     Sets the caret to either be a block or underline position.
        //
        // Returns:
        //     Sets the caret to either be an underline or block position.
        //
        // Syntax:     
        //    
        // [Visual Basic]
        // object.CaretInsert[= carettype]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(45)]
        public virtual EditLib.CaretConstants CaretInsert
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("CaretInsert", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.CaretInsert;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("CaretInsert", ActiveXInvokeKind.PropertySet);
                }

                ocx.CaretInsert = value;
            }
        }
        // Summary:
        //     Sets the caret to either be a block or underline position.
        //
        // Returns:
        //     Sets the caret to either be a block or underline position.
        //
        // Syntax:     
        //    
        // [Visual Basic]
        // object.CaretOverWrite[= carettype]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(46)]
        public virtual EditLib.CaretConstants CaretOverWrite
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("CaretOverWrite", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.CaretOverWrite;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("CaretOverWrite", ActiveXInvokeKind.PropertySet);
                }

                ocx.CaretOverWrite = value;
            }
        }
        // Summary:
        //     Indicates the character position of the entry field from the left when CaretInsert
        //     and CaretOverWrite is not 0
        //
        // Returns:
        //     Indicates the character position of the entry field from the left when CaretInsert
        //     and CaretOverWrite is not 0.
        //
        // Syntax:     
        //    
        // Indicates the character position of the entry field from the left when CaretInsert
        // and CaretOverWrite is not 0.
        // [Visual Basic]
        // object.CharPositionLeft[ = integer]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(47)]
        public virtual int CharPositionLeft
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("CharPositionLeft", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.CharPositionLeft;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("CharPositionLeft", ActiveXInvokeKind.PropertySet);
                }

                ocx.CharPositionLeft = value;
            }
        }
        // Summary:
        //     Indicates the character position of the entry field from the right when CaretInsert
        //     and CaretOverWrite is not 0.
        //
        // Returns:
        //     Indicates the character position of the entry field from the right when CaretInsert
        //     and CaretOverWrite is not 0.
        //
        // Syntax:     
        //    
        // Indicates the character position of the entry field from the right when CaretInsert
        // and CaretOverWrite is not 0.
        // [Visual Basic]
        // object.CharPositionRight[ = integer]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(48)]
        public virtual int CharPositionRight
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("CharPositionRight", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.CharPositionRight;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("CharPositionRight", ActiveXInvokeKind.PropertySet);
                }

                ocx.CharPositionRight = value;
            }
        }
        // Summary:
        //     Valid only if CaretInsert and CaretOverWrite is not 0. Sets or returns which
        //     side of a control the caret will sit on. Returns 0 if the control does not
        //     have focus. Valid only if CaretInsert and CaretOverWrite is not Off.
        //
        // Returns:
        //     Valid only if CaretInsert and CaretOverWrite is not 0. Sets or returns which
        //     side of a control the caret will sit on. Returns 0 if the control does not
        //     have focus. Valid only if CaretInsert and CaretOverWrite is not Off.
        //
        // Syntax:     
        //    
        // Valid only if CaretInsert and CaretOverWrite is not 0. Sets or returns which
        // side of a control the caret will sit on. Returns 0 if the control does not have
        // focus. Valid only if CaretInsert and CaretOverWrite is not Off.
        // [Visual Basic]
        // object.CurrentPosition[ = integer]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(49)]
        public virtual int CurrentPosition
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("CurrentPosition", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.CurrentPosition;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("CurrentPosition", ActiveXInvokeKind.PropertySet);
                }

                ocx.CurrentPosition = value;
            }
        }
        // Summary:
        //     Indicates the user entry control describing whether to left align the number
        //     or right align. Also indicates whether to automatically insert decimal and fraction
        //     separators if not supplied.
        //
        // Returns:
        //     Indicates the user entry control describing whether to left align the number
        //     or right align. Also indicates whether to automatically insert decimal and
        //     fraction separators if not supplied.
        //
        // Syntax:     
        //    
        // Indicates the user entry control describing whether to left align the number
        // or right align. Also indicates whether to automatically insert decimal and fraction
        // separators if not supplied.
        // [Visual Basic]
        // object.UserEntry[ = userentrytype]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(50)]
        public virtual EditLib.UserEntryConstants UserEntry
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("UserEntry", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.UserEntry;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("UserEntry", ActiveXInvokeKind.PropertySet);
                }

                ocx.UserEntry = value;
            }
        }
        // Summary:
        //     Indicates whether selected text will remain visible when focus is released
        //     from the control.
        //
        // Returns:
        //     Indicates whether selected text will remain visible when focus is released
        //     from the control.
        //
        // Syntax:     
        //    
        // Indicates whether selected text will remain visible when focus is released from
        // the control.
        // [Visual Basic]
        // object.HideSelection[ = boolean]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(51)]
        public virtual bool HideSelection
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("HideSelection", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.HideSelection;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("HideSelection", ActiveXInvokeKind.PropertySet);
                }

                ocx.HideSelection = value;
            }
        }
        // Summary:
        //     Returns or sets the invalid font color of text entered in a control.
        //
        // Returns:
        //     A System.Drawing.Color representing the invalid font color of text entered
        //     in a control.
        //
        // Syntax:     
        //    
        // [Visual Basic] Returns or sets the invalid font color of text entered in a control.
        // [Visual Basic]
        // object.InvalidColor[= value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(52)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color InvalidColor
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("InvalidColor", ActiveXInvokeKind.PropertyGet);
                }

                return GetColorFromOleColor(ocx.InvalidColor);
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("InvalidColor", ActiveXInvokeKind.PropertySet);
                }

                ocx.InvalidColor = GetOleColorFromColor(value);
            }
        }
        // Summary:
        //     Determines whether strings entered by the user are allowed to be accepted,
        //     resulting in no change to the data, or are to be ignored in the control.
        //
        // Returns:
        //     Determines whether strings entered by the user are allowed to be accepted,
        //     resulting in no change to the data, or are to be ignored in the control.
        //
        // Syntax:     
        //    
        // Determines whether strings entered by the user are allowed to be accepted, resulting
        // in no change to the data, or are to be ignored in the control.
        // [Visual Basic]
        // object.InvalidOption[= invalidtype]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(53)]
        public virtual EditLib.InvalidOptionConstants InvalidOption
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("InvalidOption", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.InvalidOption;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("InvalidOption", ActiveXInvokeKind.PropertySet);
                }

                ocx.InvalidOption = value;
            }
        }
        // Summary:
        //     Indicates whether the resulting value is null.
        //
        // Returns:
        //     Indicates whether the resulting value is null.
        //
        // Syntax:     
        //    
        // Indicates whether the resulting value is null.
        // [Visual Basic]
        // object.IsNull
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(54)]
        public virtual bool IsNull
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("IsNull", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.IsNull;
            }
        }
        // Summary:
        //     Indicates present state of the data in the control.
        //
        // Returns:
        //     Indicates present state of the data in the control.
        //
        // Syntax:     
        //    
        // Indicates present state of the data in the control.
        // [Visual Basic]
        // object.IsValid
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(55)]
        public virtual bool IsValid
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("IsValid", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.IsValid;
            }
        }
        // Summary:
        //     Determines the number of pixels between the left of the larger form and the
        //     left of the smaller control.
        //
        // Returns:
        //     Determines the number of pixels between the left of the larger form and the
        //     left of the smaller control.
        //
        // Syntax:     
        //    
        // Determines the number of pixels between the left of the larger form and the
        // left of the smaller control.
        // [Visual Basic]
        // object.Margins[Left = integer]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(56)]
        public virtual short MarginLeft
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("MarginLeft", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.MarginLeft;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("MarginLeft", ActiveXInvokeKind.PropertySet);
                }

                ocx.MarginLeft = value;
            }
        }
        // Summary:
        //     Determines the number of pixels between the top of the larger form and the
        //     top of the smaller control.
        //
        // Returns:
        //     Determines the number of pixels between the top of the larger form and the
        //     top of the smaller control.
        //
        // Syntax:     
        //    
        // Determines the number of pixels between the top of the larger form and the top
        // of the smaller control.
        // [Visual Basic]
        // object.Margins[Top = integer]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(57)]
        public virtual short MarginTop
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("MarginTop", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.MarginTop;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("MarginTop", ActiveXInvokeKind.PropertySet);
                }

                ocx.MarginTop = value;
            }
        }
        // Summary:
        //     Determines the number of pixels between the right of the larger form and the
        //     right of the smaller control.
        //
        // Returns:
        //     Determines the number of pixels between the right of the larger form and the
        //     right of the smaller control.
        //
        // Syntax:     
        //    
        // Determines the number of pixels between the right of the larger form and the
        // right of the smaller control.
        // [Visual Basic]
        // object.Margins[Right = integer]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(58)]
        public virtual short MarginRight
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("MarginRight", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.MarginRight;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("MarginRight", ActiveXInvokeKind.PropertySet);
                }

                ocx.MarginRight = value;
            }
        }
        // Summary:
        //     Determines the number of pixels between the bottom of the larger form and the
        //     bottom of the smaller control.
        //
        // Returns:
        //     Determines the number of pixels between the bottom of the larger form and the
        //     bottom of the smaller control.
        //
        // Syntax:     
        //    
        // Determines the number of pixels between the bottom of the larger form and the
        // bottom of the smaller control.
        // [Visual Basic]
        // object.Margins[Bottom = integer]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(59)]
        public virtual short MarginBottom
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("MarginBottom", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.MarginBottom;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("MarginBottom", ActiveXInvokeKind.PropertySet);
                }

                ocx.MarginBottom = value;
            }
        }
        // Summary:
        //     Returns or sets the text color of a control if it is displaying a NULL value.
        //
        // Returns:
        //     A System.Drawing.Color representing the text color of a control if it is displaying
        //     a NULL value.
        //
        // Syntax:     
        //    
        // [Visual Basic] Returns or sets the null value color of a control.
        // [Visual Basic]
        // object.NullColor[= value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(60)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color NullColor
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("NullColor", ActiveXInvokeKind.PropertyGet);
                }

                return GetColorFromOleColor(ocx.NullColor);
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("NullColor", ActiveXInvokeKind.PropertySet);
                }

                ocx.NullColor = GetOleColorFromColor(value);
            }
        }
        // Summary:
        //     Indicates the horizontal positioning of the text within the control when input
        //     gets focus.
        //
        // Returns:
        //     Indicates the horizontal positioning of the text within the control when input
        //     gets focus.
        //
        // Syntax:     
        //    
        // Indicates the horizontal positioning of the text within the control when input
        // gets focus.
        // [Visual Basic]
        // object.OnFocusAlignH[ = alignmenttype]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(61)]
        public virtual EditLib.OnFocusAlignHConstants OnFocusAlignH
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("OnFocusAlignH", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.OnFocusAlignH;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("OnFocusAlignH", ActiveXInvokeKind.PropertySet);
                }

                ocx.OnFocusAlignH = value;
            }
        }
        // Summary:
        //     Indicates the vertical positioning of the text within the control at edit time.
        //
        // Returns:
        //     Indicates the vertical positioning of the text within the control at edit time.
        //
        // Syntax:     
        //    
        // Indicates the vertical positioning of the text within the control at edit time.
        // [Visual Basic]
        // object.OnFocusAlignV[ = alignmenttype]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(62)]
        public virtual EditLib.OnFocusAlignVConstants OnFocusAlignV
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("OnFocusAlignV", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.OnFocusAlignV;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("OnFocusAlignV", ActiveXInvokeKind.PropertySet);
                }

                ocx.OnFocusAlignV = value;
            }
        }
        // Summary:
        //     Indicates how to initially display the text when input gets focus.
        //
        // Returns:
        //     Indicates how to initially display the text when input gets focus.
        //
        // Syntax:     
        //    
        // Indicates how to initially display the text when input gets focus.
        // [Visual Basic]
        // object.OnFocusNoSelect[= boolean]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(63)]
        public virtual bool OnFocusNoSelect
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("OnFocusNoSelect", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.OnFocusNoSelect;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("OnFocusNoSelect", ActiveXInvokeKind.PropertySet);
                }

                ocx.OnFocusNoSelect = value;
            }
        }
        // Summary:
        //     Indicates how to initially position the caret and display the text when input
        //     gets focus.
        //
        // Returns:
        //     Indicates how to initially position the caret and display the text when input
        //     gets focus.
        //
        // Syntax:     
        //    
        // Indicates how to initially position the caret and display the text when input
        // gets focus.
        // [Visual Basic]
        // object.OnFocusPosition[ = positiontype]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(64)]
        public virtual EditLib.OnFocusPositionConstants OnFocusPosition
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("OnFocusPosition", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.OnFocusPosition;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("OnFocusPosition", ActiveXInvokeKind.PropertySet);
                }

                ocx.OnFocusPosition = value;
            }
        }
        // Summary:
        //     Returns or sets the number of characters selected in the text portion of an
        //     edit control.
        //
        // Returns:
        //     Returns or sets the number of characters selected in the text portion of an
        //     edit control.
        //
        // Syntax:     
        //    
        // Returns or sets the number of characters selected in the text portion of an edit
        // control.
        // [Visual Basic]
        // object.SelLength[ = integer]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(65)]
        public virtual int SelLength
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("SelLength", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.SelLength;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("SelLength", ActiveXInvokeKind.PropertySet);
                }

                ocx.SelLength = value;
            }
        }
        // Summary:
        //     Returns or sets the starting point of text selected; indicates the position
        //     at the beginning of the selection.
        //
        // Returns:
        //     Returns or sets the starting point of text selected; indicates the position
        //     at the beginning of the selection.
        //
        // Syntax:     
        //    
        // Returns or sets the starting point of text selected; indicates the position at
        // the beginning of the selection.
        // [Visual Basic]
        // object.SelStart[ = integer]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(66)]
        public virtual int SelStart
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("SelStart", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.SelStart;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("SelStart", ActiveXInvokeKind.PropertySet);
                }

                ocx.SelStart = value;
            }
        }
        // Summary:
        //     Returns or sets the string containing the currently selected text.
        //
        // Returns:
        //     Returns or sets the string containing the currently selected text.
        //
        // Syntax:     
        //    
        // Returns or sets the string containing the currently selected text.
        // [Visual Basic]
        // object.SelText[ = string]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(67)]
        public virtual string SelText
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("SelText", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.SelText;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("SelText", ActiveXInvokeKind.PropertySet);
                }

                ocx.SelText = value;
            }
        }
        // Summary:
        //     The mode parameter for the primary mode of entry for the control.
        //
        // Returns:
        //     The mode parameter for the primary mode of entry for the control.
        //
        // Syntax:     
        //    
        // The mode parameter for the primary mode of entry for the control.
        // [Visual Basic]
        // object.ControlType[ = mode]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(68)]
        public virtual EditLib.ControlTypeConstants ControlType
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ControlType", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.ControlType;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ControlType", ActiveXInvokeKind.PropertySet);
                }

                ocx.ControlType = value;
            }
        }
        // Summary:
        //     Indicates, if the ControlType is set for Time, to use the default action of
        //     incrementing by the minute of the time. If set to False or the control type
        //     is not set for time, the micro wheel detent event can change becomes the inc/dec
        //     event.
        //
        // Returns:
        //     Indicates, if the ControlType is set for Time, to use the default action of
        //     incrementing by the minute of the time. If set to False or the control type
        //     is not set for time, the micro wheel detent event can change becomes the inc/dec
        //     event.
        //
        // Syntax:     
        //    
        // Indicates, if the ControlType is set for Time, to use the default action of
        // incrementing by the minute of the time. If set to False or the control type is
        // not set for time, the micro wheel detent event can change becomes the inc/dec
        // event.
        // [Visual Basic]
        // object.ButtonDefaultAction[= status]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(69)]
        public virtual bool ButtonDefaultAction
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ButtonDefaultAction", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.ButtonDefaultAction;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ButtonDefaultAction", ActiveXInvokeKind.PropertySet);
                }

                ocx.ButtonDefaultAction = value;
            }
        }
        // Summary:
        //     Validates data being entered for a specified maximum value.
        //
        // Returns:
        //     Validates data being entered for a specified maximum value.
        //
        // Syntax:     
        //    
        // Validates data being entered for a specified maximum value.
        // [Visual Basic]
        // object.MaxValue[ = numberstring]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(70)]
        public virtual string MaxValue
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("MaxValue", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.MaxValue;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("MaxValue", ActiveXInvokeKind.PropertySet);
                }

                ocx.MaxValue = value;
            }
        }
        // Summary:
        //     Validates data being entered for a specified minimimum value.
        //
        // Returns:
        //     Validates data being entered for a specified minimimum value.
        //
        // Syntax:     
        //    
        // Validates data being entered for a specified minimimum value.
        // [Visual Basic]
        // object.MinValue[ = numberstring]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(71)]
        public virtual string MinValue
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("MinValue", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.MinValue;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("MinValue", ActiveXInvokeKind.PropertySet);
                }

                ocx.MinValue = value;
            }
        }
        // Summary:
        //     Returns or sets the display, on or off, of a negative monetary number.
        //
        // Returns:
        //     Returns or sets the display, on or off, of a negative monetary number
        //
        // Syntax:     
        //    
        // [Visual Basic]
        // object.NegFormat[ =value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(72)]
        public virtual EditLib.NegFormatConstants NegFormat
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("NegFormat", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.NegFormat;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("NegFormat", ActiveXInvokeKind.PropertySet);
                }

                ocx.NegFormat = value;
            }
        }
        // Summary:
        //     Indicates if the use of the minus sign is allowed to indicate a negative number.
        //
        // Returns:
        //     Indicates if the use of the minus sign is allowed to indicate a negative number.
        //
        // Syntax:     
        //    
        // [Visual Basic]
        // object.NegToggle[ = status]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(73)]
        public virtual bool NegToggle
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("NegToggle", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.NegToggle;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("NegToggle", ActiveXInvokeKind.PropertySet);
                }

                ocx.NegToggle = value;
            }
        }
        // Summary:
        //     Sets or retrieves the characters used as punctuation or dividers.
        //
        // Returns:
        //     Sets or retrieves the characters used as punctuation or dividers.
        //
        // Syntax:     
        //    
        // Sets or retrieves the characters used as punctuation or dividers.
        // [Visual Basic]
        // object.Separator[ = string]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(74)]
        public virtual string Separator
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("Separator", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.Separator;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("Separator", ActiveXInvokeKind.PropertySet);
                }

                ocx.Separator = value;
            }
        }
        // Summary:
        //     Returns a value indicating the unformatted data value.
        //
        // Returns:
        //     Returns a value indicating the unformatted data value.
        //
        // Syntax:     
        //    
        // Returns a value indicating the unformatted data value.
        // [Visual Basic]
        // object.UnFmtText
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(75)]
        public virtual string UnFmtText
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("UnFmtText", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.UnFmtText;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("UnFmtText", ActiveXInvokeKind.PropertySet);
                }

                ocx.UnFmtText = value;
            }
        }
        // Summary:
        //     Indicates whether to retrieve data, entered with a specified separator, with
        //     or without the separator.
        //
        // Returns:
        //     Indicates whether to retrieve data, entered with a specified separator, with
        //     or without the separator.
        //
        // Syntax:     
        //    
        // Indicates whether to retrieve data, entered with a specified separator, with
        // or without the separator.
        // [Visual Basic]
        // object.UseSeparator[ = boolean]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(76)]
        public virtual bool UseSeparator
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("UseSeparator", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.UseSeparator;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("UseSeparator", ActiveXInvokeKind.PropertySet);
                }

                ocx.UseSeparator = value;
            }
        }
        // Summary:
        //     Indicates the formatted value of the control.
        //
        // Returns:
        //
        //
        // Syntax:     
        //    
        // Indicates the formatted value of the control.
        // [Visual Basic]
        // object.Value[ = string]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(77)]
        public virtual string Value
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("Value", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.Value;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("Value", ActiveXInvokeKind.PropertySet);
                }

                ocx.Value = value;
            }
        }
        // Summary:
        //     Returns or sets the value that determines how much a control's contents advance
        //     on each microdetent for the wheel.
        //
        // Returns:
        //     Returns or sets the value that determines how much a control's contents advance
        //     on each microdetent for the wheel.
        //
        // Syntax:     
        //    
        // [Visual Basic]
        // object.IncInt[ = integer]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(78)]
        public virtual int IncInt
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("IncInt", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.IncInt;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("IncInt", ActiveXInvokeKind.PropertySet);
                }

                ocx.IncInt = value;
            }
        }
        // Summary:
        //     Turns the control's display on or off.
        //
        // Returns:
        //     Turns the control's display on or off.
        //
        // Syntax:     
        //    
        // Turns the control's display on or off.
        // [Visual Basic]
        // object.Redraw[= boolean]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(79)]
        public virtual bool Redraw
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("Redraw", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.Redraw;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("Redraw", ActiveXInvokeKind.PropertySet);
                }

                ocx.Redraw = value;
            }
        }
        // Summary:
        //     Displays the about box.
        //
        // Returns:
        //
        //
        // Syntax:     
        //    
        // Displays the about box.
        // [Visual Basic]
        // object.About
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(80)]
        public virtual string About
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("About", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.About;
            }
        }
        // Summary:
        //     Returns or sets the gray area between the control and the background color
        //     of a container that will be applied.
        //
        // Returns:
        //     A System.Drawing.Color representing the gray area between the control and the
        //     background color of a container that will be applied.
        //
        // Syntax:     
        //    
        // [Visual Basic] Sets and returns the gray area between the control and the background
        // color of a container that will be applied.
        // [Visual Basic]
        // object.BorderGrayAreaColor[ = value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(81)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color BorderGrayAreaColor
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("BorderGrayAreaColor", ActiveXInvokeKind.PropertyGet);
                }

                return GetColorFromOleColor(ocx.BorderGrayAreaColor);
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("BorderGrayAreaColor", ActiveXInvokeKind.PropertySet);
                }

                ocx.BorderGrayAreaColor = GetOleColorFromColor(value);
            }
        }
        // Summary:
        //     Displays the Modified property from the ErrorLib.
        //
        // Returns:
        //     Displays the Modified property from the ErrorLib.
        //
        // Syntax:     
        //    
        // Displays the Modified property from the ErrorLib.
        // [Visual Basic]
        // object.AllowModifiedFlag[= boolean]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(82)]
        public virtual bool AllowModifiedFlag
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("AllowModifiedFlag", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.AllowModifiedFlag;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("AllowModifiedFlag", ActiveXInvokeKind.PropertySet);
                }

                ocx.AllowModifiedFlag = value;
            }
        }
        // Summary:
        //     Indicates whether a 3D effect is to be used to distingish the operative control.
        //
        //
        // Returns:
        //     Indicates whether a 3D effect is to be used to distingish the operative control.
        //
        // Syntax:     
        //    
        // Indicates whether a 3D effect is to be used to distingish the operative control.
        // [Visual Basic]
        // object.ThreeDOnFocusInvert[ = boolean]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(86)]
        public virtual bool ThreeDOnFocusInvert
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ThreeDOnFocusInvert", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.ThreeDOnFocusInvert;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ThreeDOnFocusInvert", ActiveXInvokeKind.PropertySet);
                }

                ocx.ThreeDOnFocusInvert = value;
            }
        }
        // Summary:
        //     Returns or sets the frame 3D color of a control.
        //
        // Returns:
        //     A System.Drawing.Color representing the frame 3D color of a control.
        //
        // Syntax:     
        //    
        // [Visual Basic] Returns or sets the frame 3D color of an object.
        // [Visual Basic]
        // object.ThreeDFrameColor[= value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(93)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color ThreeDFrameColor
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ThreeDFrameColor", ActiveXInvokeKind.PropertyGet);
                }

                return GetColorFromOleColor(ocx.ThreeDFrameColor);
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ThreeDFrameColor", ActiveXInvokeKind.PropertySet);
                }

                ocx.ThreeDFrameColor = GetOleColorFromColor(value);
            }
        }
        // Summary:
        //     Determines the display of the user edit object in 2D or 3D format.
        //
        // Returns:
        //     Determines the display of the user edit object in 2D or 3D format.
        //
        // Syntax:     
        //    
        // Determines the display of the user edit object in 2D or 3D format.
        // [Visual Basic]
        // object.Appearance[ = type]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(89)]
        public virtual EditLib.AppearanceConstants Appearance
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("Appearance", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.Appearance;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("Appearance", ActiveXInvokeKind.PropertySet);
                }

                ocx.Appearance = value;
            }
        }
        // Summary:
        //     Indicates whether the border of a control is to have a drop shadow attached.
        //
        // Returns:
        //     Indicates whether the border of a control is to have a drop shadow attached.
        //
        // Syntax:     
        //    
        // Indicates whether the border of a control is to have a drop shadow attached.
        // [Visual Basic]
        // object.BorderDropShadow[ = value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(90)]
        public virtual EditLib.BorderDropShadowConstants BorderDropShadow
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("BorderDropShadow", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.BorderDropShadow;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("BorderDropShadow", ActiveXInvokeKind.PropertySet);
                }

                ocx.BorderDropShadow = value;
            }
        }
        // Summary:
        //     Returns or sets the shadow color of the border drop shadow.
        //
        // Returns:
        //     A System.Drawing.Color representing the color of the border drop shadow.
        //
        // Syntax:     
        //    
        // [Visual Basic] Returns or sets the shadow color of a drop shadow.
        // [Visual Basic]
        // object.BorderDropShadowColor[= value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(91)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color BorderDropShadowColor
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("BorderDropShadowColor", ActiveXInvokeKind.PropertyGet);
                }

                return GetColorFromOleColor(ocx.BorderDropShadowColor);
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("BorderDropShadowColor", ActiveXInvokeKind.PropertySet);
                }

                ocx.BorderDropShadowColor = GetOleColorFromColor(value);
            }
        }
        // Summary:
        //     Returns or sets the width of the border drop shadow offset.
        //
        // Returns:
        //     A System.Int16 indicating the width of the drop shadow offset, in pixels
        //
        // Syntax:     
        //    
        // [Visual Basic] Returns or sets the width of the drop shadow offset.
        // [Visual Basic]
        // object.BorderDropShadowWidth[= value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(92)]
        public virtual short BorderDropShadowWidth
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("BorderDropShadowWidth", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.BorderDropShadowWidth;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("BorderDropShadowWidth", ActiveXInvokeKind.PropertySet);
                }

                ocx.BorderDropShadowWidth = value;
            }
        }
        // Summary:
        //     The value in the control that is provided as a bindable property.
        //
        // Returns:
        //     The value in the control that is provided as a bindable property.
        //
        // Syntax:     
        //    
        // The value in the control that is provided as a bindable property.
        // [Visual Basic]
        // object.fpBoundVal[ = string]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(BindableSupport.Default)]
        [DispId(87)]
        public virtual string fpBoundVal
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("fpBoundVal", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.fpBoundVal;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("fpBoundVal", ActiveXInvokeKind.PropertySet);
                }

                ocx.fpBoundVal = value;
            }
        }
        // Summary:
        //     This property is invalid if the button style is set to ButtonImage. Sets or
        //     gets the color of the custom button.
        //
        // Returns:
        //     A System.Drawing.Color representing the color of the custom button.
        //
        // Syntax:     
        //    
        // [Visual Basic] Gets or sets the color of the custom button.
        // [Visual Basic]
        // object.ButtonColor[= value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(94)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color ButtonColor
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ButtonColor", ActiveXInvokeKind.PropertyGet);
                }

                return GetColorFromOleColor(ocx.ButtonColor);
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ButtonColor", ActiveXInvokeKind.PropertySet);
                }

                ocx.ButtonColor = GetOleColorFromColor(value);
            }
        }
        // Summary:
        //     Indicates that a user-defined menu with the keyword AutoMenu in the menu name
        //     is to be used instead of the default AutoMenu.
        //
        // Returns:
        //     Indicates that a user-defined menu with the keyword AutoMenu in the menu name
        //     is to be used instead of the default AutoMenu.
        //
        // Syntax:     
        //    
        // Indicates that a user-defined menu with the keyword AutoMenu in the menu name
        // is to be used instead of the default AutoMenu.
        // [Visual Basic]
        // object.AutoMenu[= boolean]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(95)]
        public virtual bool AutoMenu
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("AutoMenu", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.AutoMenu;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("AutoMenu", ActiveXInvokeKind.PropertySet);
                }

                ocx.AutoMenu = value;
            }
        }
        // Summary:
        //     This property is valid only if ButtonStyle is set to ButtonInBorder or ButtonWithSpinWheel.
        //     The button placement alternative is to have the button within the border of
        //     the control.
        //
        // Returns:
        //     This property is valid only if ButtonStyle is set to ButtonInBorder or ButtonWithSpinWheel.
        //     The button placement alternative is to have the button within the border of
        //     the control.
        //
        // Syntax:     
        //    
        // This property is valid only if ButtonStyle is set to ButtonInBorder or ButtonWithSpinWheel.
        // The button placement alternative is to have the button within the border of the
        // control.
        // [Visual Basic]
        // object.ButtonAlign[= value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(96)]
        public virtual EditLib.ButtonAlignConstants ButtonAlign
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ButtonAlign", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.ButtonAlign;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ButtonAlign", ActiveXInvokeKind.PropertySet);
                }

                ocx.ButtonAlign = value;
            }
        }
        // Summary:
        //     Sets and returns or retrieves the name of the font that appears in the Font
        //     dialog box.
        //
        // Returns:
        //     Sets and returns or retrieves the name of the font that appears in the Font
        //     dialog box.
        //
        // Syntax:     
        //    
        // Sets and returns or retrieves the name of the font that appears in the Font dialog
        // box.
        // [Visual Basic]
        // object.FontName[= value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(100)]
        public virtual string FontName
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("FontName", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.FontName;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("FontName", ActiveXInvokeKind.PropertySet);
                }

                ocx.FontName = value;
            }
        }
        // Summary:
        //     Returns or sets bold font styles.
        //
        // Returns:
        //     Returns or sets bold font styles.
        //
        // Syntax:     
        //    
        // [Visual Basic] Returns or sets bold font styles.
        // [Visual Basic]
        // object.FontBold[= boolean]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(101)]
        public virtual bool FontBold
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("FontBold", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.FontBold;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("FontBold", ActiveXInvokeKind.PropertySet);
                }

                ocx.FontBold = value;
            }
        }
        // Summary:
        //     Returns or sets italic font styles.
        //
        // Returns:
        //     Returns or sets italic font styles.
        //
        // Syntax:     
        //    
        // [Visual Basic] Returns or sets italic font styles.
        // [Visual Basic]
        // object.FontItalic[= boolean]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(102)]
        public virtual bool FontItalic
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("FontItalic", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.FontItalic;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("FontItalic", ActiveXInvokeKind.PropertySet);
                }

                ocx.FontItalic = value;
            }
        }
        // Summary:
        //     Sets and returns or retrieves the strikethrough font effect.
        //
        // Returns:
        //     Sets and returns or retrieves the strikethrough font effect.
        //
        // Syntax:     
        //    
        // [Visual Basic] Sets and returns or retrieves the strikethrough font effect.
        // [Visual Basic]
        // object.FontStrikethru[= value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(103)]
        public virtual bool FontStrikethru
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("FontStrikethru", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.FontStrikethru;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("FontStrikethru", ActiveXInvokeKind.PropertySet);
                }

                ocx.FontStrikethru = value;
            }
        }
        // Summary:
        //     Sets and returns or retrieves the underlined text effect.
        //
        // Returns:
        //     Sets and returns or retrieves the underlined text effect.
        //
        // Syntax:     
        //    
        // [Visual Basic] Sets and returns or retrieves the underlined text effect.
        // [Visual Basic]
        // object.FontUnderline[= boolean]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(104)]
        public virtual bool FontUnderline
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("FontUnderline", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.FontUnderline;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("FontUnderline", ActiveXInvokeKind.PropertySet);
                }

                ocx.FontUnderline = value;
            }
        }
        // Summary:
        //     Sets and returns or retrieves the point size of the text.
        //
        // Returns:
        //     Sets and returns or retrieves the point size of the text.
        //
        // Syntax:     
        //    
        // Sets and returns or retrieves the point size of the text.
        // [Visual Basic]
        // object.FontSize[= value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(105)]
        public virtual float FontSize
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("FontSize", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.FontSize;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("FontSize", ActiveXInvokeKind.PropertySet);
                }

                ocx.FontSize = value;
            }
        }
        // Summary:
        //     Specifies how the object responds to an OLE drop operation.
        //
        // Returns:
        //     Specifies how the object responds to an OLE drop operation.
        //
        // Syntax:     
        //    
        // Specifies how the object responds to an OLE drop operation.
        // [Visual Basic]
        // object.OLEDropMode[= value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(107)]
        public virtual EditLib.OLEDropModeConstants OLEDropMode
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("OLEDropMode", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.OLEDropMode;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("OLEDropMode", ActiveXInvokeKind.PropertySet);
                }

                ocx.OLEDropMode = value;
            }
        }
        // Summary:
        //     Specifies how the object responds to an OLE drag operation.
        //
        // Returns:
        //     Specifies how the object responds to an OLE drag operation.
        //
        // Syntax:     
        //    
        // Specifies how the object responds to an OLE drag operation.
        // [Visual Basic]
        // object.OLEDragMode[= value]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(109)]
        public virtual EditLib.OLEDragModeConstants OLEDragMode
        {
            get
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("OLEDragMode", ActiveXInvokeKind.PropertyGet);
                }

                return ocx.OLEDragMode;
            }
            set
            {
                // Enhanced Validation
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("OLEDragMode", ActiveXInvokeKind.PropertySet);
                }

                ocx.OLEDragMode = value;
            }
        }

        // Summary:
        //     This event occurs when an OLE drag operation is started.
        internal void RaiseOnOLEStartDrag(object sender, _DfpLongInteger_OLEStartDragEvent e)
        {
            if (OLEStartDragEvent != null)
            {
                OLEStartDragEvent(sender, e);
            }
        }
        // Summary:
        //     This event occurs when the OLE drag/drop operation is set to manual.
        internal void RaiseOnOLESetData(object sender, _DfpLongInteger_OLESetDataEvent e)
        {
            if (OLESetDataEvent != null)
            {
                OLESetDataEvent(sender, e);
            }
        }
        // Summary:
        //     This event occurs at the source of an OLE drag/drop operation during the drag
        //     operation.
        internal void RaiseOnOLEGiveFeedback(object sender, _DfpLongInteger_OLEGiveFeedbackEvent e)
        {
            if (OLEGiveFeedbackEvent != null)
            {
                OLEGiveFeedbackEvent(sender, e);
            }
        }
        // Summary:
        //     This event occurs when objects are being dragged to a target that qualifies
        //     as a valid target.
        internal void RaiseOnOLEDragOver(object sender, _DfpLongInteger_OLEDragOverEvent e)
        {
            if (OLEDragOverEvent != null)
            {
                OLEDragOverEvent(sender, e);
            }
        }
        // Summary:
        //     This event occurs when objects being dragged are released over a target that
        //     qualifies as a valid target.
        internal void RaiseOnOLEDragDrop(object sender, _DfpLongInteger_OLEDragDropEvent e)
        {
            if (OLEDragDropEvent != null)
            {
                OLEDragDropEvent(sender, e);
            }
        }
        // Summary:
        //     This event occurs at the source of a drag-and-drop operation after it has served
        //     its purpose allowing clean up operations to occur
        internal void RaiseOnOLECompleteDrag(object sender, _DfpLongInteger_OLECompleteDragEvent e)
        {
            if (OLECompleteDragEvent != null)
            {
                OLECompleteDragEvent(sender, e);
            }
        }
        // Summary:
        //     This event occurs when a mouse button is released while the pointer is over
        //     a control.
        internal void RaiseOnMouseUpEvent(object sender, _DfpLongInteger_MouseUpEvent e)
        {
            if (MouseUpEventEvent != null)
            {
                MouseUpEventEvent(sender, e);
            }
        }
        // Summary:
        //     This event occurs when the mouse pointer moves over a control.
        internal void RaiseOnMouseMoveEvent(object sender, _DfpLongInteger_MouseMoveEvent e)
        {
            if (MouseMoveEventEvent != null)
            {
                MouseMoveEventEvent(sender, e);
            }
        }
        // Summary:
        //     This event occurs when a mouse button is pressed while the pointer is over
        //     a control.
        internal void RaiseOnMouseDownEvent(object sender, _DfpLongInteger_MouseDownEvent e)
        {
            if (MouseDownEventEvent != null)
            {
                MouseDownEventEvent(sender, e);
            }
        }
        // Summary:
        //     This event occurs when a key is released while a control has the focus.
        internal void RaiseOnKeyUpEvent(object sender, _DfpLongInteger_KeyUpEvent e)
        {
            if (KeyUpEventEvent != null)
            {
                KeyUpEventEvent(sender, e);
            }
        }
        // Summary:
        //     This event occurs when the <ENTER> key is pressed or if the control has the
        //     TabKeyPreProcess method and a tab alpha character is entered or when the control
        //     has the KeyPress method implemented and any character is entered.
        internal void RaiseOnKeyPressEvent(object sender, _DfpLongInteger_KeyPressEvent e)
        {
            if (KeyPressEventEvent != null)
            {
                KeyPressEventEvent(sender, e);
            }
        }
        // Summary:
        //     This event occurs when a key is pressed while a control has the focus.
        internal void RaiseOnKeyDownEvent(object sender, _DfpLongInteger_KeyDownEvent e)
        {
            if (KeyDownEventEvent != null)
            {
                KeyDownEventEvent(sender, e);
            }
        }
        // Summary:
        //     This event occurs when a user tries to enter an invalid data entry.
        internal void RaiseOnUserError(object sender, _DfpLongInteger_UserErrorEvent e)
        {
            if (UserErrorEvent != null)
            {
                UserErrorEvent(sender, e);
            }
        }
        // Summary:
        //     This event occurs after the control loses focus and if invalid data was entered.
        internal void RaiseOnInvalidData(object sender, _DfpLongInteger_InvalidDataEvent e)
        {
            if (InvalidDataEvent != null)
            {
                InvalidDataEvent(sender, e);
            }
        }
        // Summary:
        //     This event occurs when a person double-clicks a mouse button while the pointer
        //     is over a form and then releases the button.
        internal void RaiseOnDblClick(object sender, _DfpLongInteger_DblClickEvent e)
        {
            if (DblClickEvent != null)
            {
                DblClickEvent(sender, e);
            }
        }
        // Summary:
        //     This event occurs when a mouse button is pressed and released.
        internal void RaiseOnClickEvent(object sender, _DfpLongInteger_ClickEvent e)
        {
            if (ClickEventEvent != null)
            {
                ClickEventEvent(sender, e);
            }
        }
        // Summary:
        //     This event occurs when the ControlType, EditMode or other display modifiers
        //     ie. ValueMask, TextMask, etc affect display mode.
        internal void RaiseOnChangeMode(object sender, _DfpLongInteger_ChangeModeEvent e)
        {
            if (ChangeModeEvent != null)
            {
                ChangeModeEvent(sender, e);
            }
        }
        // Summary:
        //     This event occurs when the Custom Button is hit.
        internal void RaiseOnButtonHit(object sender, _DfpLongInteger_ButtonHitEvent e)
        {
            if (ButtonHitEvent != null)
            {
                ButtonHitEvent(sender, e);
            }
        }
        // Summary:
        //     This event occurs when the control recognizes it needs to advance to the next
        //     control.
        internal void RaiseOnAdvance(object sender, _DfpLongInteger_AdvanceEvent e)
        {
            if (AdvanceEvent != null)
            {
                AdvanceEvent(sender, e);
            }
        }
        // Summary:
        //     This event occurs when the object is updated with new data.
        internal void RaiseOnChange(object sender, System.EventArgs e)
        {
            if (ChangeEvent != null)
            {
                ChangeEvent(sender, e);
            }
        }
    }
}
