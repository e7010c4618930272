/*
 * Declares COM dispatch interfaces for edit-style ActiveX controls (boolean, currency, date-time
 * and double/single number) and for their drag-and-drop data objects, along with the enumerations
 * that these interfaces pass as property values. No member has a body: the runtime binds each call
 * to the native object behind the interface, through the vtable for early-bound calls on these
 * dual interfaces, or through IDispatch by DispId or by name. An enum-typed property hands the
 * control the enum's underlying integer, so a member's number is its contract and its name is not.
 * Pictures and fonts cross as stdole interfaces, and strings cross as BSTRs.
 */
namespace EditLib {
    /// <summary>
    /// Dispatch interface for Edit Control.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.GuidAttribute("DD55D136-EBF7-11D0-8810-0000C0E5948C")]
    [System.Reflection.DefaultMemberAttribute("Value")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IfpBoolean   {
        #region MouseIcon Property.
        /// <summary>
        /// let_MouseIcon assigns the icon through the plain property-put form, as a call separate
        /// from the MouseIcon property declared further down. DispId -522 is the standard OLE
        /// dispatch ID for MouseIcon. TypeLibFunc 4 is the TypeLibFuncFlags.FBindable bit, which
        /// marks a property as one that supports data-binding notifications. The argument is
        /// marshaled as an interface pointer, so callers must already hold an IPictureDisp.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibFunc(((short)(4)))]
        [System.Runtime.InteropServices.DispId(-522)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        void let_MouseIcon([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)][System.Runtime.InteropServices.ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp pVal);
        #endregion
        #region Font Property.
        /// <summary>
        /// DispId -512 is the standard OLE dispatch ID for Font. The parameter is an IFontDisp, not
        /// a System.Drawing.Font, so a managed font must be converted first, for example with
        /// AxHost's protected GetIFontDispFromFont.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibFunc(((short)(4)))]
        [System.Runtime.InteropServices.DispId(-512)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        void let_Font([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)][System.Runtime.InteropServices.ComAliasName("stdole.IFontDisp")] stdole.IFontDisp ppFont);
        #endregion
        #region PictureTrue Property.
        /// <summary>
        /// The nine picture puts follow one pattern, with DispIds running from 54 through 62 in
        /// declaration order. Late-bound puts are routed by this number alone, so each one must
        /// equal the ID the native control reports for that picture; swapping two IDs would
        /// silently set the wrong image.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibFunc(((short)(4)))]
        [System.Runtime.InteropServices.DispId(54)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        void let_PictureTrue([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)][System.Runtime.InteropServices.ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp ppVal);
        #endregion
        #region PictureFalse Property.
        /// <summary>
        /// ppVal must be an IPictureDisp; a System.Drawing image needs wrapping first, for example
        /// with AxHost's protected GetIPictureDispFromPicture.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibFunc(((short)(4)))]
        [System.Runtime.InteropServices.DispId(55)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        void let_PictureFalse([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)][System.Runtime.InteropServices.ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp ppVal);
        #endregion
        #region PictureGrayed Property.
        [System.Runtime.InteropServices.TypeLibFunc(((short)(4)))]
        [System.Runtime.InteropServices.DispId(56)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        void let_PictureGrayed([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)][System.Runtime.InteropServices.ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp ppVal);
        #endregion
        #region PictureTrueDisabled Property.
        [System.Runtime.InteropServices.TypeLibFunc(((short)(4)))]
        [System.Runtime.InteropServices.DispId(57)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        void let_PictureTrueDisabled([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)][System.Runtime.InteropServices.ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp ppVal);
        #endregion
        #region PictureFalseDisabled Property.
        [System.Runtime.InteropServices.TypeLibFunc(((short)(4)))]
        [System.Runtime.InteropServices.DispId(58)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        void let_PictureFalseDisabled([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)][System.Runtime.InteropServices.ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp ppVal);
        #endregion
        #region PictureGrayedDisabled Property.
        [System.Runtime.InteropServices.TypeLibFunc(((short)(4)))]
        [System.Runtime.InteropServices.DispId(59)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        void let_PictureGrayedDisabled([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)][System.Runtime.InteropServices.ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp ppVal);
        #endregion
        #region PictureTrueDown Property.
        [System.Runtime.InteropServices.TypeLibFunc(((short)(4)))]
        [System.Runtime.InteropServices.DispId(60)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        void let_PictureTrueDown([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)][System.Runtime.InteropServices.ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp ppVal);
        #endregion
        #region PictureFalseDown Property.
        [System.Runtime.InteropServices.TypeLibFunc(((short)(4)))]
        [System.Runtime.InteropServices.DispId(61)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        void let_PictureFalseDown([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)][System.Runtime.InteropServices.ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp ppVal);
        #endregion
        #region PictureGrayedDown Property.
        [System.Runtime.InteropServices.TypeLibFunc(((short)(4)))]
        [System.Runtime.InteropServices.DispId(62)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        void let_PictureGrayedDown([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)][System.Runtime.InteropServices.ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp ppVal);
        #endregion
        #region AboutBox Method.
        /// <summary>
        /// DispId -552 is the standard OLE dispatch ID for the about-box method. It takes no
        /// arguments and returns nothing, so any result shows only in the control itself.
        /// </summary>
        [System.Runtime.InteropServices.DispId(-552)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AboutBox();
        #endregion
        #region OLEDrag Method.
        /// <summary>
        /// OLEDrag is DispId 80 here but 121 on IfpCurrency, 142 on IfpDateTime and 118 on
        /// IfpDoubleSingle. A DispId belongs to one interface, so never copy one from a same-named
        /// member elsewhere.
        /// </summary>
        [System.Runtime.InteropServices.DispId(80)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OLEDrag();
        #endregion
        /// <summary>
        /// The properties below carry no DispId, so late-bound callers resolve them by name through
        /// IDispatch. Early-bound calls through this dual interface use vtable slots in declaration
        /// order, counting the methods above first. Moving, inserting or deleting any member shifts
        /// the slot that every later member calls.
        /// </summary>
        ValueConstants Value { get; set; }
        /// <summary>
        /// BooleanMode passes the integer of its enum value; for example, BooleanModeThreeState
        /// sends 1 and BooleanModeButtonLike sends 2.
        /// </summary>
        BooleanModeConstants BooleanMode { get; set; }
        ThreeDTextConstants ThreeDText { get; set; }
        /// <summary>
        /// Color-named properties are typed uint, so neither a System.Drawing.Color nor an int
        /// converts implicitly. An unchecked cast of a negative int wraps around; for example, -1
        /// becomes 4294967295.
        /// </summary>
        uint ThreeDTextHighlightColor { get; set; }
        MousePointerConstants MousePointer { get; set; }
        uint ThreeDTextShadowColor { get; set; }
        /// <summary>
        /// Offsets, widths and margins are 16-bit signed shorts with a range of -32768 to 32767. An
        /// int must be cast explicitly, and an unchecked cast of 40000 yields -25536.
        /// </summary>
        short ThreeDTextOffset { get; set; }
        bool Redraw { get; set; }
        /// <summary>
        /// About has no setter, so assigning to it through this interface does not compile.
        /// </summary>
        string About { get; }
        uint BorderGrayAreaColor { get; set; }
        int GroupValue { get; set; }
        string ToggleGrayed { get; set; }
        string TextGrayed { get; set; }
        stdole.IPictureDisp PictureTrue { get; set; }
        stdole.IFontDisp Font { get; set; }
        stdole.IPictureDisp PictureFalse { get; set; }
        stdole.IPictureDisp PictureGrayed { get; set; }
        stdole.IPictureDisp PictureTrueDisabled { get; set; }
        stdole.IPictureDisp PictureFalseDisabled { get; set; }
        stdole.IPictureDisp PictureGrayedDisabled { get; set; }
        stdole.IPictureDisp PictureTrueDown { get; set; }
        stdole.IPictureDisp PictureFalseDown { get; set; }
        stdole.IPictureDisp PictureGrayedDown { get; set; }
        bool AllowMnemonic { get; set; }
        uint BackColor { get; set; }
        bool TabStop { get; set; }
        uint ForeColor { get; set; }
        /// <summary>
        /// IfpBoolean names Value, not Text, as its default member. Late-bound code that reads the
        /// object's default member therefore gets Value here, but Text on IfpCurrency and
        /// IfpDoubleSingle.
        /// </summary>
        string Text { get; set; }
        bool ThreeDOnFocusInvert { get; set; }
        string fpBoundVal { get; set; }
        AppearanceConstants Appearance { get; set; }
        BorderDropShadowConstants BorderDropShadow { get; set; }
        uint BorderDropShadowColor { get; set; }
        short BorderDropShadowWidth { get; set; }
        uint ThreeDFrameColor { get; set; }
        /// <summary>
        /// BooleanDataType sends 0 for boolean, 1 for text and 2 for numeric, following
        /// BooleanDataTypes.
        /// </summary>
        BooleanDataTypes BooleanDataType { get; set; }
        string FontName { get; set; }
        /// <summary>
        /// hWnd is read-only and typed int. Code that needs an IntPtr must convert it, for example
        /// with new IntPtr(hWnd).
        /// </summary>
        int hWnd { get; }
        bool FontBold { get; set; }
        bool FontItalic { get; set; }
        bool FontStrikethru { get; set; }
        bool FontUnderline { get; set; }
        float FontSize { get; set; }
        /// <summary>
        /// This interface types OLEDropMode as OLEBoolDropModeConstants, while the other edit
        /// interfaces use OLEDropModeConstants. They are distinct types, so a value of one needs a
        /// cast before it can be assigned to the other.
        /// </summary>
        OLEBoolDropModeConstants OLEDropMode { get; set; }
        ThreeDStylesConstants ThreeDInsideStyle { get; set; }
        uint ThreeDInsideHighlightColor { get; set; }
        uint ThreeDInsideShadowColor { get; set; }
        short ThreeDInsideWidth { get; set; }
        ThreeDStylesConstants ThreeDOutsideStyle { get; set; }
        uint ThreeDOutsideHighlightColor { get; set; }
        uint ThreeDOutsideShadowColor { get; set; }
        short ThreeDOutsideWidth { get; set; }
        short ThreeDFrameWidth { get; set; }
        /// <summary>
        /// BorderStyle accepts the seven BorderStyleConstants values, 0 through 6;
        /// BorderStyleDashDot, for example, sends 5.
        /// </summary>
        BorderStyleConstants BorderStyle { get; set; }
        string Caption { get; set; }
        uint BorderColor { get; set; }
        short BorderWidth { get; set; }
        bool OnFocusInvert3D { get; set; }
        bool OnFocusShadow { get; set; }
        uint DropShadowColor { get; set; }
        short DropShadowWidth { get; set; }
        bool AutoToggle { get; set; }
        /// <summary>
        /// BooleanStyle selects among text with bitmap (0), text only (1) and bitmap only (2).
        /// </summary>
        BooleanStyleConstants BooleanStyle { get; set; }
        string ToggleFalse { get; set; }
        bool Enabled { get; set; }
        string TextFalse { get; set; }
        /// <summary>
        /// BooleanPicture ranges over 0 through 4, and BooleanPictureUserDefined is 4.
        /// </summary>
        BooleanPictureConstants BooleanPicture { get; set; }
        /// <summary>
        /// Horizontal picture alignment uses AlignPicHConstants, which has five values, including
        /// two placed relative to the text (3 and 4). Vertical alignment uses AlignVConstants,
        /// which has three values.
        /// </summary>
        AlignPicHConstants AlignPictureH { get; set; }
        AlignVConstants AlignPictureV { get; set; }
        int GroupId { get; set; }
        int GroupTag { get; set; }
        /// <summary>
        /// GroupSelect takes GroupSelectConstants from NoRule (0) to OneOrMore (4); OneOnlyOne, for
        /// example, sends 3.
        /// </summary>
        GroupSelectConstants GroupSelect { get; set; }
        short MarginLeft { get; set; }
        short MarginTop { get; set; }
        short MarginRight { get; set; }
        /// <summary>
        /// MouseIcon as a get/set property is a separate member from let_MouseIcon above, and it
        /// holds its own vtable slot at this position.
        /// </summary>
        stdole.IPictureDisp MouseIcon { get; set; }
        short MarginBottom { get; set; }
        bool MultiLine { get; set; }
        /// <summary>
        /// Text alignment uses its own enums: AlignTextHConstants runs left 0, center 1, right 2,
        /// and AlignTextVConstants runs top 0, center 1, bottom 2.
        /// </summary>
        AlignTextHConstants AlignTextH { get; set; }
        AlignTextVConstants AlignTextV { get; set; }
        string ToggleTrue { get; set; }
        string TextTrue { get; set; }
    }

    /// <summary>
    /// Identifiers for AlignPicH.
    /// </summary>
    public enum AlignPicHConstants {
        /// <summary>
        /// Picture left of control.
        /// </summary>
        AlignPicHLeft = 0,
        /// <summary>
        /// Picture centered in control.
        /// </summary>
        AlignPicHCenter = 1,
        /// <summary>
        /// Picture right of control.
        /// </summary>
        AlignPicHRight = 2,
        /// <summary>
        /// Align left of text.
        /// </summary>
        AlignPicHLeftofText = 3,
        /// <summary>
        /// Align right of text.
        /// </summary>
        AlignPicHRightofText = 4,
    }

    /// <summary>
    /// Identifiers for AlignTextH.
    /// </summary>
    public enum AlignTextHConstants {
        /// <summary>
        /// Text left justified.
        /// </summary>
        AlignTextHLeft = 0,
        /// <summary>
        /// Text centered.
        /// </summary>
        AlignTextHCenter = 1,
        /// <summary>
        /// Text right justified.
        /// </summary>
        AlignTextHRight = 2,
    }

    /// <summary>
    /// Identifiers for AlignTextV.
    /// </summary>
    public enum AlignTextVConstants {
        /// <summary>
        /// Text vertical top.
        /// </summary>
        AlignTextVTop = 0,
        /// <summary>
        /// Text centered.
        /// </summary>
        AlignTextVCenter = 1,
        /// <summary>
        /// Text vertical bottom.
        /// </summary>
        AlignTextVBottom = 2,
    }

    /// <summary>
    /// Identifiers for AlignV.
    /// </summary>
    public enum AlignVConstants {
        /// <summary>
        /// Picture vertical top.
        /// </summary>
        AlignVTop = 0,
        /// <summary>
        /// Picture centered.
        /// </summary>
        AlignVCenter = 1,
        /// <summary>
        /// Picture vertical bottom.
        /// </summary>
        AlignVBottom = 2,
    }

    /// <summary>
    /// Identifiers for Appearance.
    /// </summary>
    public enum AppearanceConstants {
        /// <summary>
        /// Border drawn manually.
        /// </summary>
        AppearanceManual = 0,
        /// <summary>
        /// Flat style border drawn.
        /// </summary>
        AppearanceFlat = 1,
        /// <summary>
        /// Three dimensional control.
        /// </summary>
        AppearanceThreeD = 2,
        /// <summary>
        /// Three dimensional control with border.
        /// </summary>
        AppearanceThreeDwBorder = 3,
    }

    /// <summary>
    /// Identifiers for AutoCase.
    /// </summary>
    public enum AutoCaseConstants {
        /// <summary>
        /// No automatic case conversion.
        /// </summary>
        AutoCaseNone = 0,
        /// <summary>
        /// Convert case to Upper.
        /// </summary>
        AutoCaseUpper = 1,
        /// <summary>
        /// Convert case to lower.
        /// </summary>
        AutoCaseLower = 2,
        /// <summary>
        /// Convert case to proper.
        /// </summary>
        AutoCaseProper = 3,
        /// <summary>
        /// Convert case to proper and make continuing letters (abbreviations) upper case.
        /// </summary>
        AutoCaseProperwUpper = 4,
    }

    /// <summary>
    /// Identifiers for BooleanDataType.
    /// </summary>
    public enum BooleanDataTypes {
        /// <summary>
        /// Data type boolean.
        /// </summary>
        BooleanDataTypeBoolean = 0,
        /// <summary>
        /// Data type text.
        /// </summary>
        BooleanDataTypeText = 1,
        /// <summary>
        /// Data type numeric.
        /// </summary>
        BooleanDataTypeNum = 2,
    }

    /// <summary>
    /// Identifiers for BooleanMode.
    /// </summary>
    public enum BooleanModeConstants {
        /// <summary>
        /// Mode two state.
        /// </summary>
        BooleanModeTwoState = 0,
        /// <summary>
        /// Mode three state.
        /// </summary>
        BooleanModeThreeState = 1,
        /// <summary>
        /// Mode button like.
        /// </summary>
        BooleanModeButtonLike = 2,
    }

    /// <summary>
    /// Identifiers for BooleanPicture.
    /// </summary>
    public enum BooleanPictureConstants {
        /// <summary>
        /// Boolean picture check box.
        /// </summary>
        BooleanPictureCheckBox = 0,
        /// <summary>
        /// Boolean picture option button.
        /// </summary>
        BooleanPictureOptionButton = 1,
        /// <summary>
        /// Boolean picture three D check box.
        /// </summary>
        BooleanPictureThreeDCheckBox = 2,
        /// <summary>
        /// Boolean picture three D option button.
        /// </summary>
        BooleanPictureThreeDOptionButton = 3,
        /// <summary>
        /// Boolean picture user defined.
        /// </summary>
        BooleanPictureUserDefined = 4,
    }

    /// <summary>
    /// Identifiers for BooleanStyle.
    /// </summary>
    public enum BooleanStyleConstants {
        /// <summary>
        /// Text with bitmap.
        /// </summary>
        TextwBitmap = 0,
        /// <summary>
        /// Text only.
        /// </summary>
        TextOnly = 1,
        /// <summary>
        /// Bitmap only.
        /// </summary>
        BitmapOnly = 2,
    }

    /// <summary>
    /// Identifiers for BorderDropShadow.
    /// </summary>
    public enum BorderDropShadowConstants {
        /// <summary>
        /// Border drop shadow none.
        /// </summary>
        BorderDropShadowNone = 0,
        /// <summary>
        /// Border drop shadow always.
        /// </summary>
        BorderDropShadowAlways = 1,
        /// <summary>
        /// Drop shadow on focus.
        /// </summary>
        BorderDropShadowOnFocus = 2,
    }

    /// <summary>
    /// Identifiers for BorderStyle.
    /// </summary>
    public enum BorderStyleConstants {
        /// <summary>
        /// Border style none.
        /// </summary>
        BorderStyleNone = 0,
        /// <summary>
        /// Border style single line.
        /// </summary>
        BorderStyleSingleLine = 1,
        /// <summary>
        /// Border style rounded.
        /// </summary>
        BorderStyleRounded = 2,
        /// <summary>
        /// Border style dash.
        /// </summary>
        BorderStyleDash = 3,
        /// <summary>
        /// Border style dot.
        /// </summary>
        BorderStyleDot = 4,
        /// <summary>
        /// Border style dash dot.
        /// </summary>
        BorderStyleDashDot = 5,
        /// <summary>
        /// Border style dash dot dot.
        /// </summary>
        BorderStyleDashDotDot = 6,
    }

    /// <summary>
    /// Identifiers for BoundDataType.
    /// </summary>
    public enum BoundDataTypeConstants {
        /// <summary>
        /// Date time field.
        /// </summary>
        DateTimeField = 0,
        /// <summary>
        /// Text field.
        /// </summary>
        TextField = 1,
    }

    /// <summary>
    /// Identifiers for ButtonAlign.
    /// </summary>
    public enum ButtonAlignConstants {
        /// <summary>
        /// Align button right.
        /// </summary>
        ButtonAlignRight = 0,
        /// <summary>
        /// Align button left.
        /// </summary>
        ButtonAlignLeft = 1,
    }

    /// <summary>
    /// Identifiers for ButtonStyle.
    /// </summary>
    public enum ButtonStyleConstants {
        /// <summary>
        /// Button style none.
        /// </summary>
        ButtonStyleNone = 0,
        /// <summary>
        /// Button style spin.
        /// </summary>
        ButtonStyleSpin = 1,
        /// <summary>
        /// Button style pop-up.
        /// </summary>
        ButtonStylePopUp = 2,
        /// <summary>
        /// Button style drop down.
        /// </summary>
        ButtonStyleDropDown = 3,
        /// <summary>
        /// Button style slide.
        /// </summary>
        ButtonStyleSlide = 4,
    }

    /// <summary>
    /// Identifiers for Caret.
    /// </summary>
    public enum CaretConstants {
        /// <summary>
        /// Caret single.
        /// </summary>
        CaretSingle = 0,
        /// <summary>
        /// Caret double.
        /// </summary>
        CaretDouble = 1,
        /// <summary>
        /// Caret block.
        /// </summary>
        CaretBlock = 2,
        /// <summary>
        /// Caret underline.
        /// </summary>
        CaretUnderline = 3,
        /// <summary>
        /// Caret triangle.
        /// </summary>
        CaretTriangle = 4,
    }

    /// <summary>
    /// Identifiers for CaretPosition.
    /// </summary>
    public enum CaretPositionConstants {
        /// <summary>
        /// First portion of date time control.
        /// </summary>
        CPDefault = 0,
        /// <summary>
        /// Day portion of date time control.
        /// </summary>
        CPDay = 1,
        /// <summary>
        /// Month portion of date time control.
        /// </summary>
        CPMonth = 2,
        /// <summary>
        /// Year portion of date time control.
        /// </summary>
        CPYear = 3,
        /// <summary>
        /// Hour portion of date time control.
        /// </summary>
        CPHour = 4,
        /// <summary>
        /// Minute portion of date time control.
        /// </summary>
        CPMinute = 5,
        /// <summary>
        /// Second portion of date time control.
        /// </summary>
        CPSecond = 6,
        /// <summary>
        /// Weekday portion of date time control.
        /// </summary>
        CPWeekday = 7,
    }

    /// <summary>
    /// Identifiers for ClipMode.
    /// </summary>
    public enum ClipModeConstants {
        /// <summary>
        /// Clip data and literals.
        /// </summary>
        ClipDataandLieterals = 0,
        /// <summary>
        /// Clip data, no literals.
        /// </summary>
        ClipDatawoLiterals = 1,
    }

    /// <summary>
    /// Identifiers for ControlType.
    /// </summary>
    public enum ControlTypeConstants {
        /// <summary>
        /// Normal control type.
        /// </summary>
        ControlTypeNormal = 0,
        /// <summary>
        /// Read only control type.
        /// </summary>
        ControlTypeReadOnly = 1,
        /// <summary>
        /// Static control type.
        /// </summary>
        ControlTypeStatic = 2,
        /// <summary>
        /// Button edit control type.
        /// </summary>
        ControlTypeButtonEdit = 3,
    }

    /// <summary>
    /// Identifiers for CurrencyNegFormat.
    /// </summary>
    public enum CurrencyNegFormatConstants {
        /// <summary>
        /// International currency format.
        /// </summary>
        International = 0,
        /// <summary>
        /// International is 0. Values 1 through 16 carry short coded names, and the control sees
        /// only the integer, so renaming a member changes nothing on the wire, while renumbering
        /// one changes what is sent.
        /// </summary>
        pd1p = 1,
        md1 = 2,
        dm1 = 3,
        d1m = 4,
        p1dp = 5,
        m1d = 6,
        onemd = 7,
        onedm = 8,
        m1spd = 9,
        mdsp1 = 10,
        onespdm = 11,
        dsp1m = 12,
        dspmone = 13,
        onemspd = 14,
        pdsponep = 15,
        /// <summary>
        /// ponespdp is the highest value at 16. Because C# enums accept any value of their
        /// underlying int type, a cast such as (CurrencyNegFormatConstants)17 still compiles and is
        /// passed as it stands.
        /// </summary>
        ponespdp = 16,
    }

    /// <summary>
    /// Identifiers for CurrencyPlacement.
    /// </summary>
    public enum CurrencyPlacementConstants {
        /// <summary>
        /// International placement.
        /// </summary>
        cnyInternational = 0,
        /// <summary>
        /// Placement codes 1 through 4 follow cnyInternational (0); dsp1, for example, sends 3.
        /// </summary>
        d1 = 1,
        oned = 2,
        dsp1 = 3,
        onespd = 4,
    }

    /// <summary>
    /// Identifiers for DataFormat.
    /// </summary>
    public enum DataFormatConstants {
        /// <summary>
        /// Save data and literals.
        /// </summary>
        SaveDataandLiterals = 0,
        /// <summary>
        /// Save data, no literals.
        /// </summary>
        SaveDatawoLiterals = 1,
    }

    /// <summary>
    /// Identifiers for DateCalcMethod.
    /// </summary>
    public enum DateCalcMethodConstants {
        /// <summary>
        /// Current date /time has priority.
        /// </summary>
        CurrentDateandTime = 0,
        /// <summary>
        /// User defined date/time has priority.
        /// </summary>
        UserDefinedDateandTime = 1,
        /// <summary>
        /// Fifty-fifty method.
        /// </summary>
        f5050 = 2,
        /// <summary>
        /// Future.
        /// </summary>
        Future = 3,
        /// <summary>
        /// Year 2000 compatible.
        /// </summary>
        Y2K = 4,
    }

    /// <summary>
    /// Identifiers for DateTimeFormat.
    /// </summary>
    public enum DateTimeFormatConstants {
        /// <summary>
        /// International short date.
        /// </summary>
        IntlShortDate = 0,
        /// <summary>
        /// International long date.
        /// </summary>
        IntlLongDate = 1,
        /// <summary>
        /// International short date with time.
        /// </summary>
        IntlShortDatewTime = 2,
        /// <summary>
        /// International long date with time.
        /// </summary>
        IntlLongDatewTime = 3,
        /// <summary>
        /// Time only.
        /// </summary>
        TimeOnly = 4,
        /// <summary>
        /// User defined.
        /// </summary>
        UserDefined = 5,
    }

    /// <summary>
    /// Identifiers for DblUserEntry.
    /// </summary>
    public enum DblUserEntryConstants {
        /// <summary>
        /// Formatted precision entry only.
        /// </summary>
        DblUserEntryFormatted = 0,
        /// <summary>
        /// Free format.
        /// </summary>
        DblUserEntryFreeFormat = 1,
        /// <summary>
        /// Fixed right precision entry.
        /// </summary>
        DblUserEntryFixedRight = 2,
    }

    /// <summary>
    /// Identifiers for GroupSelect.
    /// </summary>
    public enum GroupSelectConstants {
        /// <summary>
        /// No rule enforced.
        /// </summary>
        NoRule = 0,
        /// <summary>
        /// Any combination allowed.
        /// </summary>
        AnyCombination = 1,
        /// <summary>
        /// No more than one allowed.
        /// </summary>
        NoMoreThanOne = 2,
        /// <summary>
        /// One must always be selected (only one allowed).
        /// </summary>
        OneOnlyOne = 3,
        /// <summary>
        /// At least one must be selected.
        /// </summary>
        OneOrMore = 4,
    }

    /// <summary>
    /// Dispatch interface for Edit Control.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.GuidAttribute("DD55D134-EBF7-11D0-8810-0000C0E5948C")]
    [System.Reflection.DefaultMemberAttribute("Text")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IfpCurrency   {
        #region MouseIcon Property.
        /// <summary>
        /// The five methods declared first (let_MouseIcon, let_Font, DoubleValue, AboutBox and
        /// OLEDrag) take the first vtable slots of this interface, ahead of all properties. Their
        /// order here is not the same as on IfpBoolean, because each interface has its own layout
        /// and they share no base interface.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibFunc(((short)(4)))]
        [System.Runtime.InteropServices.DispId(-522)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        void let_MouseIcon([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)][System.Runtime.InteropServices.ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp pVal);
        #endregion
        #region Font Property.
        /// <summary>
        /// let_Font repeats the standard Font DispId -512 and takes an IFontDisp, just as on
        /// IfpBoolean.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibFunc(((short)(4)))]
        [System.Runtime.InteropServices.DispId(-512)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        void let_Font([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)][System.Runtime.InteropServices.ComAliasName("stdole.IFontDisp")] stdole.IFontDisp ppFont);
        #endregion
        #region DoubleValue Method.
        /// <summary>
        /// DoubleValue is a method, so it is called with parentheses, and unlike the string-typed
        /// Value property it returns a double. Its DispId is 119 here and 116 on IfpDoubleSingle.
        /// </summary>
        [System.Runtime.InteropServices.DispId(119)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double DoubleValue();
        #endregion
        #region AboutBox Method.
        [System.Runtime.InteropServices.DispId(-552)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AboutBox();
        #endregion
        #region OLEDrag Method.
        /// <summary>
        /// OLEDrag takes DispId 121 on this interface.
        /// </summary>
        [System.Runtime.InteropServices.DispId(121)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OLEDrag();
        #endregion
        /// <summary>
        /// The property order differs from IfpBoolean. MarginTop comes first here, and MarginLeft
        /// sits at the very end, so the margins are not grouped for slot purposes.
        /// </summary>
        short MarginTop { get; set; }
        MousePointerConstants MousePointer { get; set; }
        short MarginRight { get; set; }
        short MarginBottom { get; set; }
        uint NullColor { get; set; }
        OnFocusAlignHConstants OnFocusAlignH { get; set; }
        OnFocusAlignVConstants OnFocusAlignV { get; set; }
        bool OnFocusNoSelect { get; set; }
        OnFocusPositionConstants OnFocusPosition { get; set; }
        /// <summary>
        /// SelLength and SelStart are 32-bit ints, while the margins and widths elsewhere are
        /// shorts.
        /// </summary>
        int SelLength { get; set; }
        int SelStart { get; set; }
        stdole.IFontDisp Font { get; set; }
        string SelText { get; set; }
        /// <summary>
        /// ControlType takes ControlTypeConstants from 0 (normal) to 3 (button edit).
        /// </summary>
        ControlTypeConstants ControlType { get; set; }
        bool ButtonDefaultAction { get; set; }
        /// <summary>
        /// CurrencyDecimalPlaces is a short; IfpDoubleSingle calls its counterpart DecimalPlaces.
        /// </summary>
        short CurrencyDecimalPlaces { get; set; }
        /// <summary>
        /// CurrencyNegFormat and CurrencyPlacement take the coded enums declared above, whose
        /// integers 0 to 16 and 0 to 4 are what the control receives.
        /// </summary>
        CurrencyNegFormatConstants CurrencyNegFormat { get; set; }
        CurrencyPlacementConstants CurrencyPlacement { get; set; }
        string CurrencySymbol { get; set; }
        string DecimalPoint { get; set; }
        bool FixedPoint { get; set; }
        LeadZeroConstants LeadZero { get; set; }
        /// <summary>
        /// MaxValue and MinValue are strings, not numbers, so callers format numbers themselves. A
        /// culture with a comma decimal separator would turn 1234.5 into "1234,5" rather than
        /// "1234.5", unless an invariant format is chosen.
        /// </summary>
        string MaxValue { get; set; }
        bool TabStop { get; set; }
        string MinValue { get; set; }
        bool NegToggle { get; set; }
        string Separator { get; set; }
        string UnFmtText { get; set; }
        bool UseSeparator { get; set; }
        /// <summary>
        /// Value is a string here. IfpCurrency's default member is Text, so a late-bound default
        /// read returns Text, not Value.
        /// </summary>
        string Value { get; set; }
        /// <summary>
        /// IncInt and IncDec are single-precision floats, so 0.1f is held as about
        /// 0.100000001490116; increments built from them are approximate.
        /// </summary>
        float IncInt { get; set; }
        float IncDec { get; set; }
        bool Redraw { get; set; }
        string About { get; }
        uint BorderGrayAreaColor { get; set; }
        /// <summary>
        /// hWnd is again a read-only int.
        /// </summary>
        int hWnd { get; }
        bool AllowModifiedFlag { get; set; }
        bool ThreeDOnFocusInvert { get; set; }
        uint ThreeDFrameColor { get; set; }
        AppearanceConstants Appearance { get; set; }
        BorderDropShadowConstants BorderDropShadow { get; set; }
        uint BorderDropShadowColor { get; set; }
        short BorderDropShadowWidth { get; set; }
        uint BackColor { get; set; }
        string fpBoundVal { get; set; }
        uint ButtonColor { get; set; }
        bool AutoMenu { get; set; }
        ButtonAlignConstants ButtonAlign { get; set; }
        string FontName { get; set; }
        bool FontBold { get; set; }
        bool FontItalic { get; set; }
        bool FontStrikethru { get; set; }
        bool FontUnderline { get; set; }
        float FontSize { get; set; }
        uint ForeColor { get; set; }
        OLEDropModeConstants OLEDropMode { get; set; }
        OLEDragModeConstants OLEDragMode { get; set; }
        ThreeDStylesConstants ThreeDInsideStyle { get; set; }
        uint ThreeDInsideHighlightColor { get; set; }
        uint ThreeDInsideShadowColor { get; set; }
        short ThreeDInsideWidth { get; set; }
        ThreeDStylesConstants ThreeDOutsideStyle { get; set; }
        uint ThreeDOutsideHighlightColor { get; set; }
        uint ThreeDOutsideShadowColor { get; set; }
        short ThreeDOutsideWidth { get; set; }
        short ThreeDFrameWidth { get; set; }
        BorderStyleConstants BorderStyle { get; set; }
        uint BorderColor { get; set; }
        short BorderWidth { get; set; }
        bool ButtonDisable { get; set; }
        bool ButtonHide { get; set; }
        short ButtonIncrement { get; set; }
        short ButtonIndex { get; set; }
        short ButtonMin { get; set; }
        short ButtonMax { get; set; }
        string Text { get; set; }
        ButtonStyleConstants ButtonStyle { get; set; }
        short ButtonWidth { get; set; }
        bool ButtonWrap { get; set; }
        bool OnFocusInvert3D { get; set; }
        bool OnFocusShadow { get; set; }
        uint DropShadowColor { get; set; }
        short DropShadowWidth { get; set; }
        ThreeDTextConstants ThreeDText { get; set; }
        uint ThreeDTextHighlightColor { get; set; }
        bool Enabled { get; set; }
        uint ThreeDTextShadowColor { get; set; }
        short ThreeDTextOffset { get; set; }
        /// <summary>
        /// Action has only a setter, so a value written to it cannot be read back through this
        /// interface.
        /// </summary>
        short Action { set; }
        AlignTextHConstants AlignTextH { get; set; }
        AlignTextVConstants AlignTextV { get; set; }
        bool AllowNull { get; set; }
        NoSpecialKeysConstants NoSpecialKeys { get; set; }
        bool AutoAdvance { get; set; }
        bool AutoBeep { get; set; }
        CaretConstants CaretInsert { get; set; }
        CaretConstants CaretOverWrite { get; set; }
        stdole.IPictureDisp MouseIcon { get; set; }
        int CharPositionLeft { get; set; }
        int CharPositionRight { get; set; }
        int CurrentPosition { get; set; }
        /// <summary>
        /// UserEntry uses UserEntryConstants here, while IfpDoubleSingle types its UserEntry as
        /// DblUserEntryConstants; the two are not interchangeable without a cast.
        /// </summary>
        UserEntryConstants UserEntry { get; set; }
        bool HideSelection { get; set; }
        uint InvalidColor { get; set; }
        InvalidOptionConstants InvalidOption { get; set; }
        /// <summary>
        /// IsNull and IsValid are read-only; only AllowNull among the null-related members can be
        /// set.
        /// </summary>
        bool IsNull { get; }
        bool IsValid { get; }
        /// <summary>
        /// MarginLeft is the last member, so its slot follows all the others; appending new members
        /// after it is the only change that leaves existing slots where they are.
        /// </summary>
        short MarginLeft { get; set; }
    }

    /// <summary>
    /// Dispatch interface for DataObject Class.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("69310C27-4993-11D1-8905-0020AF131A57")]
    public interface IfpDataObject   {
        #region Clear Method.
        /// <summary>
        /// Clear takes no arguments; DispIds 1 to 4 number this interface's four methods in
        /// declaration order.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Clear();
        #endregion
        #region GetData Method.
        /// <summary>
        /// GetData returns the data as an object marshaled from a VARIANT. Its runtime type depends
        /// on the variant the native side produces, so callers test the type before casting.
        /// nFormat is a 16-bit short.
        /// </summary>
        [System.Runtime.InteropServices.DispId(2)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object GetData([System.Runtime.InteropServices.In()] short nFormat);
        #endregion
        #region GetFormat Method.
        /// <summary>
        /// GetFormat reports as a bool whether the requested short format code is present.
        /// </summary>
        [System.Runtime.InteropServices.DispId(3)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool GetFormat([System.Runtime.InteropServices.In()] short nFormat);
        #endregion
        #region SetData Method.
        /// <summary>
        /// Both parameters are optional VARIANTs. When C# callers leave one out, Type.Missing is
        /// passed in its place, so SetData can be called with either or both omitted.
        /// </summary>
        [System.Runtime.InteropServices.DispId(4)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetData([System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Optional()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object vValue, [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Optional()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object vFormat);
        #endregion
    }

    /// <summary>
    /// Dispatch interface for DataObjectFiles Class.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("69310C25-4993-11D1-8905-0020AF131A57")]
    public interface IfpDataObjectFiles : System.Collections.IEnumerable   {
        #region Indexer for indexed property: Item
        /// <summary>
        /// The indexer takes DispId 0, the standard default-member ID, so late-bound code can index
        /// the object directly. It is read-only, takes an int, and returns each file name as a BSTR
        /// string.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0)]
        string this[[System.Runtime.InteropServices.In()] int lIndex] { [System.Runtime.InteropServices.DispId(0)] [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        #endregion
        #region Count Property.
        /// <summary>
        /// Count is read-only with DispId 1; nothing in this interface sets it directly.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1)]
        int Count { [System.Runtime.InteropServices.DispId(1)] [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        #endregion
        #region Add Method.
        /// <summary>
        /// Add takes a file name as a BSTR, plus an optional VARIANT index that C# callers may
        /// omit, in which case Type.Missing is passed.
        /// </summary>
        [System.Runtime.InteropServices.DispId(2)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Add([System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrFilename, [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Optional()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object vIndex);
        #endregion
        #region Clear Method.
        /// <summary>
        /// Clear has DispId 3 and no arguments.
        /// </summary>
        [System.Runtime.InteropServices.DispId(3)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Clear();
        #endregion
        #region Remove Method.
        /// <summary>
        /// Unlike Add, Remove requires its VARIANT index; it is not marked optional.
        /// </summary>
        [System.Runtime.InteropServices.DispId(4)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Remove([System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object vIndex);
        #endregion
        #region GetEnumerator Method.
        /// <summary>
        /// DispId -4 is the standard OLE ID for a new enumerator. The custom marshaler wraps the
        /// native enumerator in an IEnumerator, which lets foreach run over the file names.
        /// FRestricted and FHidden keep the member out of ordinary type-library browsing.
        /// </summary>
        [System.Runtime.InteropServices.DispId(-4)]
        [System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted | System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")] 
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Collections.IEnumerator GetEnumerator();
        #endregion
    }

    /// <summary>
    /// Dispatch interface for Edit Control.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.GuidAttribute("DD55D135-EBF7-11D0-8810-0000C0E5948C")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IfpDateTime   {
        #region MouseIcon Property.
        /// <summary>
        /// IfpDateTime carries no DefaultMember attribute, unlike the other edit interfaces, so
        /// late-bound default-member access has no managed default named here.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibFunc(((short)(4)))]
        [System.Runtime.InteropServices.DispId(-522)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        void let_MouseIcon([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)][System.Runtime.InteropServices.ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp pVal);
        #endregion
        #region Font Property.
        [System.Runtime.InteropServices.TypeLibFunc(((short)(4)))]
        [System.Runtime.InteropServices.DispId(-512)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        void let_Font([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)][System.Runtime.InteropServices.ComAliasName("stdole.IFontDisp")] stdole.IFontDisp ppFont);
        #endregion
        #region ShortDayName Property.
        /// <summary>
        /// ShortDayName is an indexed property, which C# cannot declare under a name, so it appears
        /// as a get_ and set_ method pair sharing DispId 100. The getter takes the short index and
        /// returns a BSTR.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibFunc(((short)(4)))]
        [System.Runtime.InteropServices.DispId(100)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_ShortDayName([System.Runtime.InteropServices.In()] short index);
        /// <summary>
        /// The setter takes the index first and the new name second, mirroring the getter's single
        /// index.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibFunc(((short)(4)))]
        [System.Runtime.InteropServices.DispId(100)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        void set_ShortDayName([System.Runtime.InteropServices.In()] short index, [System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string pVal);
        #endregion
        #region LongMonthName Property.
        /// <summary>
        /// LongMonthName uses DispId 101 and ShortMonthName uses 102, with the same get_/set_
        /// pairing and short index.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibFunc(((short)(4)))]
        [System.Runtime.InteropServices.DispId(101)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_LongMonthName([System.Runtime.InteropServices.In()] short index);
        [System.Runtime.InteropServices.TypeLibFunc(((short)(4)))]
        [System.Runtime.InteropServices.DispId(101)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        void set_LongMonthName([System.Runtime.InteropServices.In()] short index, [System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string pVal);
        #endregion
        #region ShortMonthName Property.
        [System.Runtime.InteropServices.TypeLibFunc(((short)(4)))]
        [System.Runtime.InteropServices.DispId(102)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_ShortMonthName([System.Runtime.InteropServices.In()] short index);
        [System.Runtime.InteropServices.TypeLibFunc(((short)(4)))]
        [System.Runtime.InteropServices.DispId(102)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        void set_ShortMonthName([System.Runtime.InteropServices.In()] short index, [System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string pVal);
        #endregion
        #region AboutBox Method.
        [System.Runtime.InteropServices.DispId(-552)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AboutBox();
        #endregion
        #region AdjustDate Method.
        /// <summary>
        /// AdjustDate takes a date string and three short adjustments for year, month and day, and
        /// it returns a string. Each adjustment is limited to -32768 through 32767, and the date
        /// crosses as a BSTR in both directions.
        /// </summary>
        [System.Runtime.InteropServices.DispId(113)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string AdjustDate([System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strDate, [System.Runtime.InteropServices.In()] short nYearAdjust, [System.Runtime.InteropServices.In()] short nMonthAdjust, [System.Runtime.InteropServices.In()] short nDayAdjust);
        #endregion
        #region CalDisplayFormat Method.
        /// <summary>
        /// The calendar methods use consecutive DispIds from 123 through 132. Each takes one short,
        /// or a bool for CalGrayAreaAllowScroll, and returns nothing, so none of these settings can
        /// be read back through this interface.
        /// </summary>
        [System.Runtime.InteropServices.DispId(123)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void CalDisplayFormat([System.Runtime.InteropServices.In()] short nDisplayFormat);
        #endregion
        #region CalFirstDay Method.
        [System.Runtime.InteropServices.DispId(124)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void CalFirstDay([System.Runtime.InteropServices.In()] short nFirstDay);
        #endregion
        #region CalGrayAreaStyle Method.
        [System.Runtime.InteropServices.DispId(125)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void CalGrayAreaStyle([System.Runtime.InteropServices.In()] short nStyle);
        #endregion
        #region CalGrayAreaAllowScroll Method.
        [System.Runtime.InteropServices.DispId(126)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void CalGrayAreaAllowScroll([System.Runtime.InteropServices.In()] bool bScroll);
        #endregion
        #region CalHeaderStyle Method.
        [System.Runtime.InteropServices.DispId(127)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void CalHeaderStyle([System.Runtime.InteropServices.In()] short nStyle);
        #endregion
        #region CalMonthHeaderStyle Method.
        [System.Runtime.InteropServices.DispId(128)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void CalMonthHeaderStyle([System.Runtime.InteropServices.In()] short nStyle);
        #endregion
        #region CalMonthSpeedInc Method.
        [System.Runtime.InteropServices.DispId(129)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void CalMonthSpeedInc([System.Runtime.InteropServices.In()] short nIncrement);
        #endregion
        #region CalYearSpeedInc Method.
        [System.Runtime.InteropServices.DispId(130)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void CalYearSpeedInc([System.Runtime.InteropServices.In()] short nIncrement);
        #endregion
        #region CalWeekDayHeader Method.
        [System.Runtime.InteropServices.DispId(131)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void CalWeekDayHeader([System.Runtime.InteropServices.In()] short nHeader);
        #endregion
        #region CalYearHeaderStyle Method.
        [System.Runtime.InteropServices.DispId(132)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void CalYearHeaderStyle([System.Runtime.InteropServices.In()] short nStyle);
        #endregion
        #region OLEDrag Method.
        /// <summary>
        /// OLEDrag takes DispId 142 on this interface.
        /// </summary>
        [System.Runtime.InteropServices.DispId(142)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OLEDrag();
        #endregion
        /// <summary>
        /// The properties start with AutoBeep here, and this interface's slot order is unrelated to
        /// the others, so members that share a name never share a slot position across interfaces.
        /// </summary>
        bool AutoBeep { get; set; }
        CaretConstants CaretInsert { get; set; }
        CaretConstants CaretOverWrite { get; set; }
        MousePointerConstants MousePointer { get; set; }
        int CharPositionLeft { get; set; }
        int CharPositionRight { get; set; }
        int CurrentPosition { get; set; }
        UserEntryConstants UserEntry { get; set; }
        bool HideSelection { get; set; }
        uint InvalidColor { get; set; }
        InvalidOptionConstants InvalidOption { get; set; }
        bool IsNull { get; }
        bool IsValid { get; }
        short MarginLeft { get; set; }
        short MarginTop { get; set; }
        stdole.IFontDisp Font { get; set; }
        short MarginRight { get; set; }
        short MarginBottom { get; set; }
        uint NullColor { get; set; }
        OnFocusAlignHConstants OnFocusAlignH { get; set; }
        OnFocusAlignVConstants OnFocusAlignV { get; set; }
        bool OnFocusNoSelect { get; set; }
        OnFocusPositionConstants OnFocusPosition { get; set; }
        int SelLength { get; set; }
        int SelStart { get; set; }
        string SelText { get; set; }
        ControlTypeConstants ControlType { get; set; }
        bool TabStop { get; set; }
        bool ButtonDefaultAction { get; set; }
        /// <summary>
        /// DateCalcMethod takes values 0 through 4, and Y2K is 4.
        /// </summary>
        DateCalcMethodConstants DateCalcMethod { get; set; }
        /// <summary>
        /// DateTimeFormat's UserDefined value is 5; the matching pattern text lives in the string
        /// property UserDefinedFormat.
        /// </summary>
        DateTimeFormatConstants DateTimeFormat { get; set; }
        string UserDefinedFormat { get; set; }
        /// <summary>
        /// DateMax, DateMin, TimeMax and TimeMin are strings, so comparisons and formats are left
        /// to the control.
        /// </summary>
        string DateMax { get; set; }
        string DateMin { get; set; }
        string UnFmtText { get; set; }
        string Value { get; set; }
        string TimeMax { get; set; }
        string TimeMin { get; set; }
        string TimeString1159 { get; set; }
        int hWnd { get; }
        string TimeString2359 { get; set; }
        string DateDefault { get; set; }
        string TimeDefault { get; set; }
        TimeStyleConstants TimeStyle { get; set; }
        bool Redraw { get; set; }
        string About { get; }
        uint BorderGrayAreaColor { get; set; }
        uint BackColor { get; set; }
        /// <summary>
        /// DateValue and TimeValue are strings, while the component properties Year through Sec are
        /// shorts.
        /// </summary>
        string DateValue { get; set; }
        string TimeValue { get; set; }
        short Year { get; set; }
        short Month { get; set; }
        short Day { get; set; }
        short Hour { get; set; }
        short Min { get; set; }
        short Sec { get; set; }
        bool AllowModifiedFlag { get; set; }
        bool ThreeDOnFocusInvert { get; set; }
        uint ThreeDFrameColor { get; set; }
        uint ForeColor { get; set; }
        AppearanceConstants Appearance { get; set; }
        BorderDropShadowConstants BorderDropShadow { get; set; }
        uint BorderDropShadowColor { get; set; }
        short BorderDropShadowWidth { get; set; }
        PopUpTypeConstants PopUpType { get; set; }
        short DateCalcY2KSplit { get; set; }
        string fpBoundVal { get; set; }
        /// <summary>
        /// CaretPosition ranges from CPDefault (0) to CPWeekday (7); CPMonth, for example, sends 2.
        /// </summary>
        CaretPositionConstants CaretPosition { get; set; }
        short IncYear { get; set; }
        short IncMonth { get; set; }
        ThreeDStylesConstants ThreeDInsideStyle { get; set; }
        short IncDay { get; set; }
        short IncHour { get; set; }
        short IncMinute { get; set; }
        short IncSecond { get; set; }
        uint ButtonColor { get; set; }
        bool AutoMenu { get; set; }
        /// <summary>
        /// DayOfYear, WeekOfYear, WeekDay, FiscalYear and FiscalQuarter have no setters and can
        /// only be read. StartMonth, between them, can be set.
        /// </summary>
        short DayOfYear { get; }
        short WeekOfYear { get; }
        short WeekDay { get; }
        short StartMonth { get; set; }
        short FiscalYear { get; }
        short FiscalQuarter { get; }
        uint ThreeDInsideHighlightColor { get; set; }
        ButtonAlignConstants ButtonAlign { get; set; }
        /// <summary>
        /// BoundDataType sends 0 for DateTimeField and 1 for TextField.
        /// </summary>
        BoundDataTypeConstants BoundDataType { get; set; }
        OLEDropModeConstants OLEDropMode { get; set; }
        OLEDragModeConstants OLEDragMode { get; set; }
        string FontName { get; set; }
        bool FontBold { get; set; }
        bool FontItalic { get; set; }
        bool FontStrikethru { get; set; }
        bool FontUnderline { get; set; }
        float FontSize { get; set; }
        uint ThreeDInsideShadowColor { get; set; }
        /// <summary>
        /// set_LongDayName and get_LongDayName are plain methods, declared setter first, with no
        /// DispId or marshaling attributes. They occupy two vtable slots at this exact position,
        /// between ThreeDInsideShadowColor and ThreeDInsideWidth, and late binding finds them by
        /// name.
        /// </summary>
        void set_LongDayName(short index, string pVal);
        string get_LongDayName(short index);
        short ThreeDInsideWidth { get; set; }
        ThreeDStylesConstants ThreeDOutsideStyle { get; set; }
        uint ThreeDOutsideHighlightColor { get; set; }
        string Text { get; set; }
        uint ThreeDOutsideShadowColor { get; set; }
        short ThreeDOutsideWidth { get; set; }
        short ThreeDFrameWidth { get; set; }
        BorderStyleConstants BorderStyle { get; set; }
        uint BorderColor { get; set; }
        short BorderWidth { get; set; }
        bool ButtonDisable { get; set; }
        bool ButtonHide { get; set; }
        short ButtonIncrement { get; set; }
        short ButtonIndex { get; set; }
        short ButtonMin { get; set; }
        bool Enabled { get; set; }
        short ButtonMax { get; set; }
        ButtonStyleConstants ButtonStyle { get; set; }
        short ButtonWidth { get; set; }
        bool ButtonWrap { get; set; }
        bool OnFocusInvert3D { get; set; }
        bool OnFocusShadow { get; set; }
        uint DropShadowColor { get; set; }
        short DropShadowWidth { get; set; }
        ThreeDTextConstants ThreeDText { get; set; }
        uint ThreeDTextHighlightColor { get; set; }
        uint ThreeDTextShadowColor { get; set; }
        stdole.IPictureDisp MouseIcon { get; set; }
        short ThreeDTextOffset { get; set; }
        /// <summary>
        /// Action is write-only here as well.
        /// </summary>
        short Action { set; }
        AlignTextHConstants AlignTextH { get; set; }
        AlignTextVConstants AlignTextV { get; set; }
        bool AllowNull { get; set; }
        NoSpecialKeysConstants NoSpecialKeys { get; set; }
        /// <summary>
        /// AutoAdvance closes the interface and therefore holds its last slot.
        /// </summary>
        bool AutoAdvance { get; set; }
    }

    /// <summary>
    /// Dispatch interface for Edit Control.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.GuidAttribute("DD55D132-EBF7-11D0-8810-0000C0E5948C")]
    [System.Reflection.DefaultMemberAttribute("Text")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IfpDoubleSingle   {
        #region MouseIcon Property.
        /// <summary>
        /// The IfpDoubleSingle methods begin with the same let_MouseIcon and let_Font pair, and the
        /// standard DispIds -522 and -512, as the other edit interfaces.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibFunc(((short)(4)))]
        [System.Runtime.InteropServices.DispId(-522)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        void let_MouseIcon([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)][System.Runtime.InteropServices.ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp pVal);
        #endregion
        #region Font Property.
        [System.Runtime.InteropServices.TypeLibFunc(((short)(4)))]
        [System.Runtime.InteropServices.DispId(-512)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        void let_Font([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)][System.Runtime.InteropServices.ComAliasName("stdole.IFontDisp")] stdole.IFontDisp ppFont);
        #endregion
        #region DoubleValue Method.
        /// <summary>
        /// DoubleValue returns a double with DispId 116, which differs from IfpCurrency's 119.
        /// </summary>
        [System.Runtime.InteropServices.DispId(116)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double DoubleValue();
        #endregion
        #region AboutBox Method.
        [System.Runtime.InteropServices.DispId(-552)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AboutBox();
        #endregion
        #region OLEDrag Method.
        /// <summary>
        /// OLEDrag takes DispId 118 on this interface.
        /// </summary>
        [System.Runtime.InteropServices.DispId(118)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OLEDrag();
        #endregion
        bool AllowNull { get; set; }
        NoSpecialKeysConstants NoSpecialKeys { get; set; }
        bool AutoAdvance { get; set; }
        bool AutoBeep { get; set; }
        CaretConstants CaretInsert { get; set; }
        CaretConstants CaretOverWrite { get; set; }
        stdole.IPictureDisp MouseIcon { get; set; }
        int CharPositionLeft { get; set; }
        int CharPositionRight { get; set; }
        int CurrentPosition { get; set; }
        /// <summary>
        /// UserEntry takes DblUserEntryConstants: 0 for formatted, 1 for free format, 2 for fixed
        /// right.
        /// </summary>
        DblUserEntryConstants UserEntry { get; set; }
        bool HideSelection { get; set; }
        uint InvalidColor { get; set; }
        InvalidOptionConstants InvalidOption { get; set; }
        bool IsNull { get; }
        bool IsValid { get; }
        short MarginLeft { get; set; }
        MousePointerConstants MousePointer { get; set; }
        short MarginTop { get; set; }
        short MarginRight { get; set; }
        short MarginBottom { get; set; }
        uint NullColor { get; set; }
        OnFocusAlignHConstants OnFocusAlignH { get; set; }
        OnFocusAlignVConstants OnFocusAlignV { get; set; }
        bool OnFocusNoSelect { get; set; }
        OnFocusPositionConstants OnFocusPosition { get; set; }
        int SelLength { get; set; }
        int SelStart { get; set; }
        string SelText { get; set; }
        int hWnd { get; }
        ControlTypeConstants ControlType { get; set; }
        bool ButtonDefaultAction { get; set; }
        /// <summary>
        /// DecimalPlaces is a short, so only values from -32768 through 32767 can be passed.
        /// </summary>
        short DecimalPlaces { get; set; }
        string DecimalPoint { get; set; }
        bool FixedPoint { get; set; }
        LeadZeroConstants LeadZero { get; set; }
        /// <summary>
        /// MaxValue and MinValue are strings, as on IfpCurrency.
        /// </summary>
        string MaxValue { get; set; }
        stdole.IFontDisp Font { get; set; }
        string MinValue { get; set; }
        /// <summary>
        /// NegFormat uses NegFormatConstants, a different type from IfpCurrency's
        /// CurrencyNegFormatConstants.
        /// </summary>
        NegFormatConstants NegFormat { get; set; }
        bool NegToggle { get; set; }
        string Separator { get; set; }
        string UnFmtText { get; set; }
        bool UseSeparator { get; set; }
        /// <summary>
        /// Value and Text are both strings, and Text is the default member here.
        /// </summary>
        string Value { get; set; }
        /// <summary>
        /// IncInt and IncDec are floats, with the same single-precision rounding as on IfpCurrency.
        /// </summary>
        float IncInt { get; set; }
        float IncDec { get; set; }
        bool Redraw { get; set; }
        string About { get; }
        bool TabStop { get; set; }
        uint BorderGrayAreaColor { get; set; }
        bool AllowModifiedFlag { get; set; }
        bool ThreeDOnFocusInvert { get; set; }
        AppearanceConstants Appearance { get; set; }
        BorderDropShadowConstants BorderDropShadow { get; set; }
        uint BorderDropShadowColor { get; set; }
        short BorderDropShadowWidth { get; set; }
        uint ThreeDFrameColor { get; set; }
        string fpBoundVal { get; set; }
        uint ButtonColor { get; set; }
        bool AutoMenu { get; set; }
        uint BackColor { get; set; }
        ButtonAlignConstants ButtonAlign { get; set; }
        string FontName { get; set; }
        bool FontBold { get; set; }
        bool FontItalic { get; set; }
        bool FontStrikethru { get; set; }
        bool FontUnderline { get; set; }
        float FontSize { get; set; }
        OLEDropModeConstants OLEDropMode { get; set; }
        OLEDragModeConstants OLEDragMode { get; set; }
        uint ForeColor { get; set; }
        ThreeDStylesConstants ThreeDInsideStyle { get; set; }
        uint ThreeDInsideHighlightColor { get; set; }
        uint ThreeDInsideShadowColor { get; set; }
        short ThreeDInsideWidth { get; set; }
        ThreeDStylesConstants ThreeDOutsideStyle { get; set; }
        uint ThreeDOutsideHighlightColor { get; set; }
        uint ThreeDOutsideShadowColor { get; set; }
        short ThreeDOutsideWidth { get; set; }
        short ThreeDFrameWidth { get; set; }
        BorderStyleConstants BorderStyle { get; set; }
        uint BorderColor { get; set; }
        short BorderWidth { get; set; }
        bool ButtonDisable { get; set; }
        bool ButtonHide { get; set; }
        short ButtonIncrement { get; set; }
        short ButtonIndex { get; set; }
        string Text { get; set; }
        short ButtonMin { get; set; }
        short ButtonMax { get; set; }
        ButtonStyleConstants ButtonStyle { get; set; }
        short ButtonWidth { get; set; }
        bool ButtonWrap { get; set; }
        bool OnFocusInvert3D { get; set; }
        bool OnFocusShadow { get; set; }
        uint DropShadowColor { get; set; }
        short DropShadowWidth { get; set; }
        ThreeDTextConstants ThreeDText { get; set; }
        bool Enabled { get; set; }
        uint ThreeDTextHighlightColor { get; set; }
        uint ThreeDTextShadowColor { get; set; }
        short ThreeDTextOffset { get; set; }
        /// <summary>
        /// Action has only a setter.
        /// </summary>
        short Action { set; }
        AlignTextHConstants AlignTextH { get; set; }
        /// <summary>
        /// AlignTextV is the final member, so any new member appended after it leaves every
        /// existing slot in place.
        /// </summary>
        AlignTextVConstants AlignTextV { get; set; }
    }
}
