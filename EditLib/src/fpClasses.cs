/*
 * Exposes five editable input controls from a COM type library to managed code as creatable
 * wrapper classes: a date/time field, a double/single number field, a long-integer field, a masked
 * field and a free-text field. Each class is a ComImport shell whose members have no managed body;
 * the runtime creates the COM object and forwards every call and property access to it. All state
 * therefore lives in that object, and nothing is cached in these classes. Each class also names
 * one dispatch interface as its event source, which lets handlers attached through its event
 * interface reach the control's connection point. The five classes share most of their appearance,
 * caret, selection, border and button members and differ mainly in how they hold their value.
 */
namespace EditLib
{
    using System;
    using System.Diagnostics.CodeAnalysis;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using stdole;

    [ComImport]
    [Guid("DD55D13A-EBF7-11D0-8810-0000C0E5948C")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("EditLib._DfpDateTime\0\0")]
    
    public partial class fpDateTimeClass : IfpDateTime, fpDateTime, _DfpDateTime_Event
    {
        /// <summary>
        /// Wrapper for the date/time control. Writing new fpDateTimeClass() asks COM to create the
        /// object registered under the class Guid. ClassInterfaceType.None means no extra class
        /// interface is exposed, so every member is reached through the interfaces listed on the
        /// class. The ComSourceInterfaces string is a null-separated list:
        /// "EditLib._DfpDateTime\0\0" splits at the first \0 into one interface name, and the
        /// second \0 ends the list, so exactly one event interface is declared. This let_ accessor
        /// is a second put path for the mouse icon, separate from the MouseIcon property's setter,
        /// and takes the picture as an [In] interface pointer.
        /// </summary>
        [DispId(-522)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FBindable)]
        [SpecialName]
        public virtual extern void let_MouseIcon([MarshalAs(UnmanagedType.Interface), In, ComAliasName("stdole.IPictureDisp")] IPictureDisp pVal);

        /// <summary>
        /// Follows the same pattern as let_MouseIcon, but for the font object. SpecialName marks it
        /// as a property accessor rather than an ordinary method. FBindable flags the property as
        /// one that takes part in data-binding change notification. Despite its name, ppFont is a
        /// single [In] interface argument and not an out pointer. The negative DispId lies in the
        /// range OLE reserves for standard members.
        /// </summary>
        [DispId(-512)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FBindable)]
        [SpecialName]
        public virtual extern void let_Font([MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IFontDisp"), In] IFontDisp ppFont);

        /// <summary>
        /// ShortDayName is a property that takes an index, and C# cannot declare that kind of
        /// property by name. Its accessors therefore appear as plain get_/set_ methods, and callers
        /// invoke them directly, for example get_ShortDayName(1). Both halves carry DispId 100, and
        /// a late-bound caller tells them apart only by invoking that ID as a property get or a
        /// property put. The result arrives as a BSTR and is turned into a managed string.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FBindable)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(100)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_ShortDayName([In] short index);

        /// <summary>
        /// This is the put half of the pair. The index comes first and the new text comes last,
        /// which follows the COM property-put convention of passing the assigned value as the final
        /// argument. The index is a 16-bit short, so callers holding an int must range-check before
        /// casting: an unchecked cast turns 40000 into -25536.
        /// </summary>
        [DispId(100)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FBindable)]
        [SpecialName]
        public virtual extern void set_ShortDayName([In] short index, [MarshalAs(UnmanagedType.BStr), In] string pVal);

        /// <summary>
        /// Has the same indexed shape as ShortDayName, under DispId 101. The getter and its setter
        /// must keep one shared ID. If they differed, a late-bound put would land on a different
        /// member than the matching get.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FBindable)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(101)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_LongMonthName([In] short index);

        /// <summary>
        /// Put half of LongMonthName. The text is marshalled as a BSTR on the way in, and the index
        /// still has to fit in a short.
        /// </summary>
        [DispId(101)]
        [TypeLibFunc(TypeLibFuncFlags.FBindable)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        public virtual extern void set_LongMonthName([In] short index, [MarshalAs(UnmanagedType.BStr), In] string pVal);

        /// <summary>
        /// Third indexed name property, under DispId 102. IDs 100, 101 and 102 belong to the COM
        /// object's dispatch table, not to this file. Any new indexed member must use the ID the
        /// control itself defines, not the next free number here.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FBindable)]
        [DispId(102)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_ShortMonthName([In] short index);

        /// <summary>
        /// Put half of ShortMonthName. It keeps DispId 102 so that late-bound puts and gets address
        /// the same member.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FBindable)]
        [DispId(102)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        public virtual extern void set_ShortMonthName([In] short index, [In, MarshalAs(UnmanagedType.BStr)] string pVal);

        /// <summary>
        /// Calls the control's about-box method. Every class here declares AboutBox with the same
        /// DispId, -552, whereas the positive IDs for comparable members differ from control to
        /// control.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-552)]
        public virtual extern void AboutBox();

        /// <summary>
        /// Takes a date as text and three signed 16-bit adjustments, and returns text. Both strings
        /// cross the boundary as BSTRs. Each adjustment must fit from -32768 to 32767, so wider
        /// managed values need a checked conversion before the call. How the date text is read and
        /// the result formatted is decided inside the control, not here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(113)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string AdjustDate([MarshalAs(UnmanagedType.BStr), In] string strDate, [In] short nYearAdjust, [In] short nMonthAdjust, [In] short nDayAdjust);

        /// <summary>
        /// The Cal* members from DispId 123 to 132 are settings exposed as methods. Each passes one
        /// value to the control and returns nothing. This class declares no getter for any of them,
        /// so code that needs the current setting has to remember what it last passed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(123)]
        public virtual extern void CalDisplayFormat([In] short nDisplayFormat);

        /// <summary>
        /// Passes a short like its neighbours. The range of accepted values is enforced, if at all,
        /// by the control, because the managed declaration does no checking.
        /// </summary>
        [DispId(124)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void CalFirstDay([In] short nFirstDay);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(125)]
        public virtual extern void CalGrayAreaStyle([In] short nStyle);

        /// <summary>
        /// The only Cal* setting passed as bool rather than short. In COM interop, a bool with no
        /// MarshalAs attribute travels as a VARIANT_BOOL by default.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(126)]
        public virtual extern void CalGrayAreaAllowScroll([In] bool bScroll);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(127)]
        public virtual extern void CalHeaderStyle([In] short nStyle);

        [DispId(128)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void CalMonthHeaderStyle([In] short nStyle);

        /// <summary>
        /// The two speed settings, CalMonthSpeedInc and CalYearSpeedInc, are separate calls with
        /// consecutive IDs, 129 and 130. Setting one does nothing through this declaration to the
        /// other.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(129)]
        public virtual extern void CalMonthSpeedInc([In] short nIncrement);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(130)]
        public virtual extern void CalYearSpeedInc([In] short nIncrement);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(131)]
        public virtual extern void CalWeekDayHeader([In] short nHeader);

        /// <summary>
        /// Last of the Cal* settings, DispId 132. Its Cal* IDs run without gaps from 123, so a new
        /// call into the same group must take its ID from the control's type library.
        /// </summary>
        [DispId(132)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void CalYearHeaderStyle([In] short nStyle);

        /// <summary>
        /// Invokes the control's OLEDrag method. Its DispId is 142 here but 118, 108, 107 and 97 in
        /// the other four classes. Dispatch IDs must therefore never be copied from one wrapper
        /// class to another.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(142)]
        public virtual extern void OLEDrag();
        /// <summary>
        /// The properties from here on carry no attributes. Because they are extern, the runtime
        /// supplies their bodies by forwarding to the COM object through the implemented
        /// interfaces. Each get or set is a call across the COM boundary rather than a field
        /// access, so reading one inside a tight loop pays that cost on every read.
        /// </summary>
        public virtual extern bool AutoBeep { get; set; }
        public virtual extern CaretConstants CaretInsert { get; set; }
        public virtual extern CaretConstants CaretOverWrite { get; set; }
        /// <summary>
        /// Takes a value from MousePointerConstants. Any custom cursor picture goes through
        /// MouseIcon or let_MouseIcon.
        /// </summary>
        public virtual extern MousePointerConstants MousePointer { get; set; }
        public virtual extern int CharPositionLeft { get; set; }
        public virtual extern int CharPositionRight { get; set; }
        public virtual extern int CurrentPosition { get; set; }
        public virtual extern UserEntryConstants UserEntry { get; set; }
        public virtual extern bool HideSelection { get; set; }
        /// <summary>
        /// Colors throughout these classes are typed uint, the unsigned 32-bit value COM passes.
        /// Converting to or from a managed color type is left to the caller.
        /// </summary>
        public virtual extern uint InvalidColor { get; set; }
        public virtual extern InvalidOptionConstants InvalidOption { get; set; }
        /// <summary>
        /// IsNull and IsValid are get-only. Code that assigns to them does not compile, and their
        /// values come from whatever the control reports at the moment of the read.
        /// </summary>
        public virtual extern bool IsNull { get; }
        public virtual extern bool IsValid { get; }
        public virtual extern short MarginLeft { get; set; }
        public virtual extern short MarginTop { get; set; }
        /// <summary>
        /// This property and let_Font both reach the control's font object. The individual FontName
        /// through FontSize properties further down give a second way to read and write the same
        /// settings.
        /// </summary>
        public virtual extern stdole.IFontDisp Font { get; set; }
        public virtual extern short MarginRight { get; set; }
        public virtual extern short MarginBottom { get; set; }
        public virtual extern uint NullColor { get; set; }
        public virtual extern OnFocusAlignHConstants OnFocusAlignH { get; set; }
        public virtual extern OnFocusAlignVConstants OnFocusAlignV { get; set; }
        public virtual extern bool OnFocusNoSelect { get; set; }
        public virtual extern OnFocusPositionConstants OnFocusPosition { get; set; }
        /// <summary>
        /// SelLength and SelStart are ints, wider than the short margins and button values around
        /// them. They are read and written one call at a time, so setting both is two separate
        /// calls to the control.
        /// </summary>
        public virtual extern int SelLength { get; set; }
        public virtual extern int SelStart { get; set; }
        public virtual extern string SelText { get; set; }
        /// <summary>
        /// ControlTypeConstants is shared by all five classes, so a ControlType value can be copied
        /// between them without conversion.
        /// </summary>
        public virtual extern ControlTypeConstants ControlType { get; set; }
        public virtual extern bool TabStop { get; set; }
        public virtual extern bool ButtonDefaultAction { get; set; }
        public virtual extern DateCalcMethodConstants DateCalcMethod { get; set; }
        public virtual extern DateTimeFormatConstants DateTimeFormat { get; set; }
        public virtual extern string UserDefinedFormat { get; set; }
        /// <summary>
        /// DateMax, DateMin and the other limits and values of this class are strings, not
        /// DateTime. Their format is whatever the control accepts and produces, and managed code
        /// has to parse and format them itself.
        /// </summary>
        public virtual extern string DateMax { get; set; }
        public virtual extern string DateMin { get; set; }
        public virtual extern string UnFmtText { get; set; }
        /// <summary>
        /// Value sits alongside Text, UnFmtText, DateValue and TimeValue as separate string views
        /// reached through separate calls. Reading several of them is not one atomic snapshot.
        /// </summary>
        public virtual extern string Value { get; set; }
        public virtual extern string TimeMax { get; set; }
        public virtual extern string TimeMin { get; set; }
        public virtual extern string TimeString1159 { get; set; }
        /// <summary>
        /// The window handle is typed int rather than IntPtr, so it carries 32 bits. Wrap it with
        /// new IntPtr(hWnd) before passing it to APIs that take a handle.
        /// </summary>
        public virtual extern int hWnd { get; }
        public virtual extern string TimeString2359 { get; set; }
        public virtual extern string DateDefault { get; set; }
        public virtual extern string TimeDefault { get; set; }
        public virtual extern TimeStyleConstants TimeStyle { get; set; }
        public virtual extern bool Redraw { get; set; }
        /// <summary>
        /// About is get-only text supplied by the control, separate from the AboutBox method.
        /// </summary>
        public virtual extern string About { get; }
        public virtual extern uint BorderGrayAreaColor { get; set; }
        public virtual extern uint BackColor { get; set; }
        public virtual extern string DateValue { get; set; }
        public virtual extern string TimeValue { get; set; }
        /// <summary>
        /// Year, Month, Day, Hour, Min and Sec are shorts, so each fits from -32768 to 32767.
        /// Assigning from an int needs a cast, and an unchecked cast of an out-of-range value wraps
        /// instead of failing.
        /// </summary>
        public virtual extern short Year { get; set; }
        public virtual extern short Month { get; set; }
        public virtual extern short Day { get; set; }
        public virtual extern short Hour { get; set; }
        public virtual extern short Min { get; set; }
        public virtual extern short Sec { get; set; }
        public virtual extern bool AllowModifiedFlag { get; set; }
        public virtual extern bool ThreeDOnFocusInvert { get; set; }
        public virtual extern uint ThreeDFrameColor { get; set; }
        public virtual extern uint ForeColor { get; set; }
        public virtual extern AppearanceConstants Appearance { get; set; }
        public virtual extern BorderDropShadowConstants BorderDropShadow { get; set; }
        public virtual extern uint BorderDropShadowColor { get; set; }
        public virtual extern short BorderDropShadowWidth { get; set; }
        public virtual extern PopUpTypeConstants PopUpType { get; set; }
        /// <summary>
        /// DateCalcY2KSplit is a plain short property with a getter and a setter. Its accepted
        /// values are defined by the control.
        /// </summary>
        public virtual extern short DateCalcY2KSplit { get; set; }
        public virtual extern string fpBoundVal { get; set; }
        public virtual extern CaretPositionConstants CaretPosition { get; set; }
        /// <summary>
        /// IncYear through IncSecond are six independent short settings. Each is its own property
        /// call, and no ordering between them is required by these declarations.
        /// </summary>
        public virtual extern short IncYear { get; set; }
        public virtual extern short IncMonth { get; set; }
        public virtual extern ThreeDStylesConstants ThreeDInsideStyle { get; set; }
        public virtual extern short IncDay { get; set; }
        public virtual extern short IncHour { get; set; }
        public virtual extern short IncMinute { get; set; }
        public virtual extern short IncSecond { get; set; }
        public virtual extern uint ButtonColor { get; set; }
        public virtual extern bool AutoMenu { get; set; }
        /// <summary>
        /// DayOfYear, WeekOfYear and WeekDay are get-only. StartMonth is settable, while FiscalYear
        /// and FiscalQuarter below it are get-only, so assigning to any member of this group except
        /// StartMonth fails to compile.
        /// </summary>
        public virtual extern short DayOfYear { get; }
        public virtual extern short WeekOfYear { get; }
        public virtual extern short WeekDay { get; }
        public virtual extern short StartMonth { get; set; }
        public virtual extern short FiscalYear { get; }
        public virtual extern short FiscalQuarter { get; }
        public virtual extern uint ThreeDInsideHighlightColor { get; set; }
        public virtual extern ButtonAlignConstants ButtonAlign { get; set; }
        public virtual extern BoundDataTypeConstants BoundDataType { get; set; }
        public virtual extern OLEDropModeConstants OLEDropMode { get; set; }
        public virtual extern OLEDragModeConstants OLEDragMode { get; set; }
        public virtual extern string FontName { get; set; }
        public virtual extern bool FontBold { get; set; }
        public virtual extern bool FontItalic { get; set; }
        public virtual extern bool FontStrikethru { get; set; }
        public virtual extern bool FontUnderline { get; set; }
        /// <summary>
        /// FontSize is a float, while the other Font* members are string or bool. Each writes one
        /// attribute through its own call.
        /// </summary>
        public virtual extern float FontSize { get; set; }
        public virtual extern uint ThreeDInsideShadowColor { get; set; }
        /// <summary>
        /// LongDayName is an indexed pair like ShortDayName, called as methods with a short index
        /// and with the value last in the setter. It is declared without the DispId and MarshalAs
        /// attributes the other indexed pairs carry.
        /// </summary>
        public virtual extern void set_LongDayName(short index, string pVal);
        public virtual extern string get_LongDayName(short index);
        public virtual extern short ThreeDInsideWidth { get; set; }
        public virtual extern ThreeDStylesConstants ThreeDOutsideStyle { get; set; }
        public virtual extern uint ThreeDOutsideHighlightColor { get; set; }
        /// <summary>
        /// Text is one of the five shared string members and appears in every class here. Only
        /// three of the classes name it as their default member.
        /// </summary>
        public virtual extern string Text { get; set; }
        public virtual extern uint ThreeDOutsideShadowColor { get; set; }
        public virtual extern short ThreeDOutsideWidth { get; set; }
        public virtual extern short ThreeDFrameWidth { get; set; }
        public virtual extern BorderStyleConstants BorderStyle { get; set; }
        public virtual extern uint BorderColor { get; set; }
        public virtual extern short BorderWidth { get; set; }
        public virtual extern bool ButtonDisable { get; set; }
        public virtual extern bool ButtonHide { get; set; }
        public virtual extern short ButtonIncrement { get; set; }
        public virtual extern short ButtonIndex { get; set; }
        public virtual extern short ButtonMin { get; set; }
        public virtual extern bool Enabled { get; set; }
        public virtual extern short ButtonMax { get; set; }
        public virtual extern ButtonStyleConstants ButtonStyle { get; set; }
        public virtual extern short ButtonWidth { get; set; }
        public virtual extern bool ButtonWrap { get; set; }
        public virtual extern bool OnFocusInvert3D { get; set; }
        public virtual extern bool OnFocusShadow { get; set; }
        public virtual extern uint DropShadowColor { get; set; }
        public virtual extern short DropShadowWidth { get; set; }
        public virtual extern ThreeDTextConstants ThreeDText { get; set; }
        public virtual extern uint ThreeDTextHighlightColor { get; set; }
        public virtual extern uint ThreeDTextShadowColor { get; set; }
        public virtual extern stdole.IPictureDisp MouseIcon { get; set; }
        public virtual extern short ThreeDTextOffset { get; set; }
        /// <summary>
        /// Write-only: there is no getter, so code cannot read back what it last assigned. Each
        /// assignment is a call into the control rather than stored state.
        /// </summary>
        public virtual extern short Action { set; }
        public virtual extern AlignTextHConstants AlignTextH { get; set; }
        public virtual extern AlignTextVConstants AlignTextV { get; set; }
        /// <summary>
        /// AllowNull is settable and IsNull is get-only. The two are reached through separate
        /// calls.
        /// </summary>
        public virtual extern bool AllowNull { get; set; }
        public virtual extern NoSpecialKeysConstants NoSpecialKeys { get; set; }
        public virtual extern bool AutoAdvance { get; set; }
    }

    [ComImport]
    [Guid("DD55D13D-EBF7-11D0-8810-0000C0E5948C")]
    [DefaultMember("Text")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    [ComSourceInterfaces("EditLib._DfpDoubleSingle\0\0")]


    public partial class fpDoubleSingleClass : IfpDoubleSingle, fpDoubleSingle, _DfpDoubleSingle_Event
    {
        /// <summary>
        /// Wrapper for the double/single control. Unlike the date/time class it carries
        /// DefaultMember("Text"), so late-bound and reflection callers that ask for the default
        /// member get Text. Its event source list has the same one-name, double-null form. This
        /// let_ accessor follows the same put pattern for the mouse icon.
        /// </summary>
        [DispId(-522)]
        [TypeLibFunc(TypeLibFuncFlags.FBindable)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        public virtual extern void let_MouseIcon([MarshalAs(UnmanagedType.Interface), In, ComAliasName("stdole.IPictureDisp")] IPictureDisp pVal);

        /// <summary>
        /// Font put path with the same attributes as in the date/time class. The standard negative
        /// DispId -512 matches there too.
        /// </summary>
        [DispId(-512)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FBindable)]
        [SpecialName]
        public virtual extern void let_Font([MarshalAs(UnmanagedType.Interface), In, ComAliasName("stdole.IFontDisp")] IFontDisp ppFont);

        /// <summary>
        /// Returns the value as a double through a method with DispId 116, while Value, MinValue
        /// and MaxValue stay strings. It is the typed read path of this class, and it has no setter
        /// counterpart.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(116)]
        public virtual extern double DoubleValue();

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-552)]
        public virtual extern void AboutBox();

        /// <summary>
        /// OLEDrag here is DispId 118. A matching name does not mean a matching dispatch ID across
        /// these classes.
        /// </summary>
        [DispId(118)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void OLEDrag();
        /// <summary>
        /// The plain extern properties of this class follow the same forwarding rule as in the
        /// date/time class: each access is a COM call with no local state.
        /// </summary>
        public virtual extern bool AllowNull { get; set; }
        public virtual extern NoSpecialKeysConstants NoSpecialKeys { get; set; }
        public virtual extern bool AutoAdvance { get; set; }
        public virtual extern bool AutoBeep { get; set; }
        public virtual extern CaretConstants CaretInsert { get; set; }
        public virtual extern CaretConstants CaretOverWrite { get; set; }
        public virtual extern stdole.IPictureDisp MouseIcon { get; set; }
        public virtual extern int CharPositionLeft { get; set; }
        public virtual extern int CharPositionRight { get; set; }
        public virtual extern int CurrentPosition { get; set; }
        /// <summary>
        /// UserEntry has its own enum type here, DblUserEntryConstants, whereas the other four
        /// classes use UserEntryConstants. A value read from one cannot be assigned to another
        /// without an explicit cast.
        /// </summary>
        public virtual extern DblUserEntryConstants UserEntry { get; set; }
        public virtual extern bool HideSelection { get; set; }
        public virtual extern uint InvalidColor { get; set; }
        public virtual extern InvalidOptionConstants InvalidOption { get; set; }
        public virtual extern bool IsNull { get; }
        public virtual extern bool IsValid { get; }
        public virtual extern short MarginLeft { get; set; }
        public virtual extern MousePointerConstants MousePointer { get; set; }
        public virtual extern short MarginTop { get; set; }
        public virtual extern short MarginRight { get; set; }
        public virtual extern short MarginBottom { get; set; }
        public virtual extern uint NullColor { get; set; }
        public virtual extern OnFocusAlignHConstants OnFocusAlignH { get; set; }
        public virtual extern OnFocusAlignVConstants OnFocusAlignV { get; set; }
        public virtual extern bool OnFocusNoSelect { get; set; }
        public virtual extern OnFocusPositionConstants OnFocusPosition { get; set; }
        public virtual extern int SelLength { get; set; }
        public virtual extern int SelStart { get; set; }
        public virtual extern string SelText { get; set; }
        public virtual extern int hWnd { get; }
        public virtual extern ControlTypeConstants ControlType { get; set; }
        public virtual extern bool ButtonDefaultAction { get; set; }
        /// <summary>
        /// DecimalPlaces is a short, but DecimalPoint and Separator are strings, not chars. The
        /// managed side enforces no length on them.
        /// </summary>
        public virtual extern short DecimalPlaces { get; set; }
        public virtual extern string DecimalPoint { get; set; }
        public virtual extern bool FixedPoint { get; set; }
        public virtual extern LeadZeroConstants LeadZero { get; set; }
        /// <summary>
        /// MaxValue and MinValue are text, so comparing them with DoubleValue() means parsing them
        /// first in the format the control uses.
        /// </summary>
        public virtual extern string MaxValue { get; set; }
        public virtual extern stdole.IFontDisp Font { get; set; }
        public virtual extern string MinValue { get; set; }
        public virtual extern NegFormatConstants NegFormat { get; set; }
        public virtual extern bool NegToggle { get; set; }
        public virtual extern string Separator { get; set; }
        public virtual extern string UnFmtText { get; set; }
        public virtual extern bool UseSeparator { get; set; }
        public virtual extern string Value { get; set; }
        /// <summary>
        /// IncInt and IncDec are floats here, but IncInt is an int in the long-integer class.
        /// Shared code that sets IncInt on both needs a conversion for each type.
        /// </summary>
        public virtual extern float IncInt { get; set; }
        public virtual extern float IncDec { get; set; }
        public virtual extern bool Redraw { get; set; }
        public virtual extern string About { get; }
        public virtual extern bool TabStop { get; set; }
        public virtual extern uint BorderGrayAreaColor { get; set; }
        public virtual extern bool AllowModifiedFlag { get; set; }
        public virtual extern bool ThreeDOnFocusInvert { get; set; }
        public virtual extern AppearanceConstants Appearance { get; set; }
        public virtual extern BorderDropShadowConstants BorderDropShadow { get; set; }
        public virtual extern uint BorderDropShadowColor { get; set; }
        public virtual extern short BorderDropShadowWidth { get; set; }
        public virtual extern uint ThreeDFrameColor { get; set; }
        public virtual extern string fpBoundVal { get; set; }
        public virtual extern uint ButtonColor { get; set; }
        public virtual extern bool AutoMenu { get; set; }
        public virtual extern uint BackColor { get; set; }
        public virtual extern ButtonAlignConstants ButtonAlign { get; set; }
        public virtual extern string FontName { get; set; }
        public virtual extern bool FontBold { get; set; }
        public virtual extern bool FontItalic { get; set; }
        public virtual extern bool FontStrikethru { get; set; }
        public virtual extern bool FontUnderline { get; set; }
        public virtual extern float FontSize { get; set; }
        public virtual extern OLEDropModeConstants OLEDropMode { get; set; }
        public virtual extern OLEDragModeConstants OLEDragMode { get; set; }
        public virtual extern uint ForeColor { get; set; }
        public virtual extern ThreeDStylesConstants ThreeDInsideStyle { get; set; }
        public virtual extern uint ThreeDInsideHighlightColor { get; set; }
        public virtual extern uint ThreeDInsideShadowColor { get; set; }
        public virtual extern short ThreeDInsideWidth { get; set; }
        public virtual extern ThreeDStylesConstants ThreeDOutsideStyle { get; set; }
        public virtual extern uint ThreeDOutsideHighlightColor { get; set; }
        public virtual extern uint ThreeDOutsideShadowColor { get; set; }
        public virtual extern short ThreeDOutsideWidth { get; set; }
        public virtual extern short ThreeDFrameWidth { get; set; }
        public virtual extern BorderStyleConstants BorderStyle { get; set; }
        public virtual extern uint BorderColor { get; set; }
        public virtual extern short BorderWidth { get; set; }
        public virtual extern bool ButtonDisable { get; set; }
        public virtual extern bool ButtonHide { get; set; }
        public virtual extern short ButtonIncrement { get; set; }
        public virtual extern short ButtonIndex { get; set; }
        public virtual extern string Text { get; set; }
        public virtual extern short ButtonMin { get; set; }
        public virtual extern short ButtonMax { get; set; }
        public virtual extern ButtonStyleConstants ButtonStyle { get; set; }
        public virtual extern short ButtonWidth { get; set; }
        public virtual extern bool ButtonWrap { get; set; }
        public virtual extern bool OnFocusInvert3D { get; set; }
        public virtual extern bool OnFocusShadow { get; set; }
        public virtual extern uint DropShadowColor { get; set; }
        public virtual extern short DropShadowWidth { get; set; }
        public virtual extern ThreeDTextConstants ThreeDText { get; set; }
        public virtual extern bool Enabled { get; set; }
        public virtual extern uint ThreeDTextHighlightColor { get; set; }
        public virtual extern uint ThreeDTextShadowColor { get; set; }
        public virtual extern short ThreeDTextOffset { get; set; }
        /// <summary>
        /// Write-only in this class too. Assignments go straight to the control and cannot be read
        /// back.
        /// </summary>
        public virtual extern short Action { set; }
        public virtual extern AlignTextHConstants AlignTextH { get; set; }
        public virtual extern AlignTextVConstants AlignTextV { get; set; }
    }

    [ComImport]
    [DefaultMember("Text")]
    [Guid("DD55D13F-EBF7-11D0-8810-0000C0E5948C")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    [ComSourceInterfaces("EditLib._DfpLongInteger\0\0")]


    public partial class fpLongIntegerClass : IfpLongInteger, fpLongInteger, _DfpLongInteger_Event
    {
        /// <summary>
        /// Wrapper for the long-integer control, with DefaultMember Text like the double/single
        /// class. Compared with that class it declares no DecimalPlaces, DecimalPoint, FixedPoint,
        /// LeadZero or IncDec. The let_ accessor keeps the same put pattern.
        /// </summary>
        [DispId(-522)]
        [TypeLibFunc(TypeLibFuncFlags.FBindable)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        public virtual extern void let_MouseIcon([MarshalAs(UnmanagedType.Interface), In, ComAliasName("stdole.IPictureDisp")] IPictureDisp pVal);

        /// <summary>
        /// The parameter attributes are listed in a different order here, but they mean the same as
        /// in the other classes' let_Font.
        /// </summary>
        [DispId(-512)]
        [TypeLibFunc(TypeLibFuncFlags.FBindable)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        public virtual extern void let_Font([In, ComAliasName("stdole.IFontDisp"), MarshalAs(UnmanagedType.Interface)] IFontDisp ppFont);

        /// <summary>
        /// Returns the value as a 32-bit int, from -2147483648 to 2147483647, through DispId 106.
        /// This class's Value, MinValue and MaxValue remain strings.
        /// </summary>
        [DispId(106)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int LongValue();

        [DispId(-552)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void AboutBox();

        /// <summary>
        /// OLEDrag here is DispId 108.
        /// </summary>
        [DispId(108)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void OLEDrag();
        /// <summary>
        /// Declaration order differs from the other classes. Member order in these class
        /// declarations does not change dispatch, because calls are bound through the implemented
        /// interfaces by member, not by position in the class.
        /// </summary>
        public virtual extern short ThreeDOutsideWidth { get; set; }
        public virtual extern short ThreeDFrameWidth { get; set; }
        public virtual extern BorderStyleConstants BorderStyle { get; set; }
        public virtual extern uint BorderColor { get; set; }
        public virtual extern short BorderWidth { get; set; }
        public virtual extern bool ButtonDisable { get; set; }
        public virtual extern bool ButtonHide { get; set; }
        public virtual extern short ButtonIncrement { get; set; }
        public virtual extern short ButtonIndex { get; set; }
        public virtual extern short ButtonMin { get; set; }
        public virtual extern short ButtonMax { get; set; }
        public virtual extern ButtonStyleConstants ButtonStyle { get; set; }
        public virtual extern short ButtonWidth { get; set; }
        public virtual extern bool ButtonWrap { get; set; }
        public virtual extern bool OnFocusInvert3D { get; set; }
        public virtual extern bool OnFocusShadow { get; set; }
        public virtual extern uint DropShadowColor { get; set; }
        public virtual extern short DropShadowWidth { get; set; }
        public virtual extern ThreeDTextConstants ThreeDText { get; set; }
        public virtual extern uint ThreeDTextHighlightColor { get; set; }
        public virtual extern uint ThreeDTextShadowColor { get; set; }
        public virtual extern short ThreeDTextOffset { get; set; }
        public virtual extern short Action { set; }
        public virtual extern AlignTextHConstants AlignTextH { get; set; }
        public virtual extern AlignTextVConstants AlignTextV { get; set; }
        public virtual extern bool AllowNull { get; set; }
        public virtual extern NoSpecialKeysConstants NoSpecialKeys { get; set; }
        public virtual extern bool AutoAdvance { get; set; }
        public virtual extern bool AutoBeep { get; set; }
        public virtual extern CaretConstants CaretInsert { get; set; }
        public virtual extern CaretConstants CaretOverWrite { get; set; }
        public virtual extern int CharPositionLeft { get; set; }
        public virtual extern int CharPositionRight { get; set; }
        public virtual extern int CurrentPosition { get; set; }
        /// <summary>
        /// Uses UserEntryConstants like the date/time class, not the double-specific enum.
        /// </summary>
        public virtual extern UserEntryConstants UserEntry { get; set; }
        public virtual extern bool HideSelection { get; set; }
        public virtual extern uint InvalidColor { get; set; }
        public virtual extern InvalidOptionConstants InvalidOption { get; set; }
        public virtual extern bool IsNull { get; }
        public virtual extern bool IsValid { get; }
        public virtual extern short MarginLeft { get; set; }
        public virtual extern short MarginTop { get; set; }
        public virtual extern short MarginRight { get; set; }
        public virtual extern short MarginBottom { get; set; }
        public virtual extern uint NullColor { get; set; }
        public virtual extern OnFocusAlignHConstants OnFocusAlignH { get; set; }
        public virtual extern OnFocusAlignVConstants OnFocusAlignV { get; set; }
        public virtual extern bool OnFocusNoSelect { get; set; }
        public virtual extern OnFocusPositionConstants OnFocusPosition { get; set; }
        public virtual extern int SelLength { get; set; }
        public virtual extern int SelStart { get; set; }
        public virtual extern string SelText { get; set; }
        public virtual extern ControlTypeConstants ControlType { get; set; }
        public virtual extern bool ButtonDefaultAction { get; set; }
        public virtual extern string MaxValue { get; set; }
        public virtual extern string MinValue { get; set; }
        public virtual extern NegFormatConstants NegFormat { get; set; }
        public virtual extern bool NegToggle { get; set; }
        public virtual extern string Separator { get; set; }
        public virtual extern string UnFmtText { get; set; }
        public virtual extern bool UseSeparator { get; set; }
        public virtual extern string Value { get; set; }
        /// <summary>
        /// IncInt is an int here, unlike the float step of the double/single class.
        /// </summary>
        public virtual extern int IncInt { get; set; }
        public virtual extern bool Redraw { get; set; }
        public virtual extern string About { get; }
        public virtual extern uint BorderGrayAreaColor { get; set; }
        public virtual extern bool AllowModifiedFlag { get; set; }
        public virtual extern bool ThreeDOnFocusInvert { get; set; }
        public virtual extern uint ThreeDFrameColor { get; set; }
        public virtual extern AppearanceConstants Appearance { get; set; }
        public virtual extern BorderDropShadowConstants BorderDropShadow { get; set; }
        public virtual extern uint BorderDropShadowColor { get; set; }
        public virtual extern short BorderDropShadowWidth { get; set; }
        public virtual extern string fpBoundVal { get; set; }
        public virtual extern uint ButtonColor { get; set; }
        public virtual extern bool AutoMenu { get; set; }
        public virtual extern ButtonAlignConstants ButtonAlign { get; set; }
        public virtual extern string FontName { get; set; }
        public virtual extern bool FontBold { get; set; }
        public virtual extern bool FontItalic { get; set; }
        public virtual extern bool FontStrikethru { get; set; }
        public virtual extern bool FontUnderline { get; set; }
        public virtual extern float FontSize { get; set; }
        public virtual extern OLEDropModeConstants OLEDropMode { get; set; }
        public virtual extern OLEDragModeConstants OLEDragMode { get; set; }
        public virtual extern string Text { get; set; }
        public virtual extern bool Enabled { get; set; }
        public virtual extern stdole.IPictureDisp MouseIcon { get; set; }
        public virtual extern MousePointerConstants MousePointer { get; set; }
        public virtual extern stdole.IFontDisp Font { get; set; }
        public virtual extern bool TabStop { get; set; }
        public virtual extern int hWnd { get; }
        public virtual extern uint BackColor { get; set; }
        public virtual extern uint ForeColor { get; set; }
        public virtual extern ThreeDStylesConstants ThreeDInsideStyle { get; set; }
        public virtual extern uint ThreeDInsideHighlightColor { get; set; }
        public virtual extern uint ThreeDInsideShadowColor { get; set; }
        public virtual extern short ThreeDInsideWidth { get; set; }
        public virtual extern ThreeDStylesConstants ThreeDOutsideStyle { get; set; }
        public virtual extern uint ThreeDOutsideHighlightColor { get; set; }
        public virtual extern uint ThreeDOutsideShadowColor { get; set; }
    }

    [ComImport]
    [Guid("9C40F053-0D27-11D2-8810-0000C0E5948C")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    [ComSourceInterfaces("EditLib._DfpMask\0\0")]

    
    public partial class fpMaskClass : IfpMask, fpMask, _DfpMask_Event
    {
        /// <summary>
        /// Wrapper for the masked control. Like the date/time class it has no DefaultMember. Like
        /// the text class it declares no Value property, so content is reached through Text and
        /// UnFmtText. Its let_MouseIcon follows the shared put pattern.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-522)]
        [TypeLibFunc(TypeLibFuncFlags.FBindable)]
        [SpecialName]
        public virtual extern void let_MouseIcon([In, ComAliasName("stdole.IPictureDisp"), MarshalAs(UnmanagedType.Interface)] IPictureDisp pVal);

        [DispId(-512)]
        [TypeLibFunc(TypeLibFuncFlags.FBindable)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        public virtual extern void let_Font([In, MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IFontDisp")] IFontDisp ppFont);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-552)]
        public virtual extern void AboutBox();

        /// <summary>
        /// OLEDrag here is DispId 107.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(107)]
        public virtual extern void OLEDrag();
        public virtual extern bool AllowNull { get; set; }
        public virtual extern NoSpecialKeysConstants NoSpecialKeys { get; set; }
        public virtual extern stdole.IFontDisp Font { get; set; }
        public virtual extern bool AutoAdvance { get; set; }
        public virtual extern bool AutoBeep { get; set; }
        public virtual extern CaretConstants CaretInsert { get; set; }
        public virtual extern CaretConstants CaretOverWrite { get; set; }
        public virtual extern int CharPositionLeft { get; set; }
        public virtual extern int CharPositionRight { get; set; }
        public virtual extern int CurrentPosition { get; set; }
        public virtual extern UserEntryConstants UserEntry { get; set; }
        public virtual extern bool HideSelection { get; set; }
        public virtual extern uint InvalidColor { get; set; }
        public virtual extern InvalidOptionConstants InvalidOption { get; set; }
        public virtual extern stdole.IPictureDisp MouseIcon { get; set; }
        public virtual extern bool IsNull { get; }
        public virtual extern bool IsValid { get; }
        public virtual extern short MarginLeft { get; set; }
        public virtual extern short MarginTop { get; set; }
        public virtual extern short MarginRight { get; set; }
        public virtual extern short MarginBottom { get; set; }
        public virtual extern uint NullColor { get; set; }
        public virtual extern OnFocusAlignHConstants OnFocusAlignH { get; set; }
        public virtual extern OnFocusAlignVConstants OnFocusAlignV { get; set; }
        public virtual extern bool OnFocusNoSelect { get; set; }
        public virtual extern OnFocusPositionConstants OnFocusPosition { get; set; }
        public virtual extern MousePointerConstants MousePointer { get; set; }
        public virtual extern int SelLength { get; set; }
        public virtual extern int SelStart { get; set; }
        public virtual extern string SelText { get; set; }
        public virtual extern ControlTypeConstants ControlType { get; set; }
        /// <summary>
        /// AllowOverflow, BestFit, ClipMode, DataFormatEx, PromptChar, PromptInclude and
        /// RequireFill exist only on this class among the five. Code written against another
        /// wrapper cannot set them.
        /// </summary>
        public virtual extern bool AllowOverflow { get; set; }
        public virtual extern bool BestFit { get; set; }
        public virtual extern ClipModeConstants ClipMode { get; set; }
        public virtual extern DataFormatConstants DataFormatEx { get; set; }
        /// <summary>
        /// PromptChar is typed string rather than char, so the managed side does not limit it to
        /// one character.
        /// </summary>
        public virtual extern string PromptChar { get; set; }
        public virtual extern bool PromptInclude { get; set; }
        public virtual extern bool RequireFill { get; set; }
        public virtual extern int hWnd { get; }
        public virtual extern string UnFmtText { get; set; }
        public virtual extern bool Redraw { get; set; }
        public virtual extern string About { get; }
        public virtual extern uint BorderGrayAreaColor { get; set; }
        public virtual extern bool AllowModifiedFlag { get; set; }
        public virtual extern bool NoPrefix { get; set; }
        public virtual extern bool AutoTab { get; set; }
        public virtual extern bool TabStop { get; set; }
        public virtual extern AppearanceConstants Appearance { get; set; }
        public virtual extern BorderDropShadowConstants BorderDropShadow { get; set; }
        public virtual extern uint BorderDropShadowColor { get; set; }
        public virtual extern short BorderDropShadowWidth { get; set; }
        public virtual extern uint ThreeDFrameColor { get; set; }
        public virtual extern bool ThreeDOnFocusInvert { get; set; }
        public virtual extern string fpBoundVal { get; set; }
        public virtual extern uint ButtonColor { get; set; }
        public virtual extern bool AutoMenu { get; set; }
        public virtual extern ButtonAlignConstants ButtonAlign { get; set; }
        public virtual extern uint BackColor { get; set; }
        public virtual extern string FontName { get; set; }
        public virtual extern bool FontBold { get; set; }
        public virtual extern bool FontItalic { get; set; }
        public virtual extern bool FontStrikethru { get; set; }
        public virtual extern bool FontUnderline { get; set; }
        public virtual extern float FontSize { get; set; }
        public virtual extern OLEDropModeConstants OLEDropMode { get; set; }
        public virtual extern OLEDragModeConstants OLEDragMode { get; set; }
        public virtual extern uint ForeColor { get; set; }
        public virtual extern ThreeDStylesConstants ThreeDInsideStyle { get; set; }
        /// <summary>
        /// MaskChar is an indexed pair called as methods, with the short index first and the text
        /// value last in the setter.
        /// </summary>
        public virtual extern void set_MaskChar(short index, string pVal);
        public virtual extern string get_MaskChar(short index);
        /// <summary>
        /// Mask is a plain string property, separate from the indexed MaskChar pair above. Each is
        /// set through its own call.
        /// </summary>
        public virtual extern string Mask { get; set; }
        public virtual extern uint ThreeDInsideHighlightColor { get; set; }
        public virtual extern uint ThreeDInsideShadowColor { get; set; }
        public virtual extern short ThreeDInsideWidth { get; set; }
        public virtual extern ThreeDStylesConstants ThreeDOutsideStyle { get; set; }
        public virtual extern uint ThreeDOutsideHighlightColor { get; set; }
        public virtual extern uint ThreeDOutsideShadowColor { get; set; }
        public virtual extern short ThreeDOutsideWidth { get; set; }
        public virtual extern short ThreeDFrameWidth { get; set; }
        public virtual extern BorderStyleConstants BorderStyle { get; set; }
        public virtual extern uint BorderColor { get; set; }
        public virtual extern short BorderWidth { get; set; }
        public virtual extern bool ButtonDisable { get; set; }
        public virtual extern bool ButtonHide { get; set; }
        public virtual extern bool Enabled { get; set; }
        public virtual extern short ButtonIncrement { get; set; }
        public virtual extern short ButtonIndex { get; set; }
        public virtual extern short ButtonMin { get; set; }
        public virtual extern short ButtonMax { get; set; }
        public virtual extern ButtonStyleConstants ButtonStyle { get; set; }
        public virtual extern short ButtonWidth { get; set; }
        public virtual extern bool ButtonWrap { get; set; }
        public virtual extern bool OnFocusInvert3D { get; set; }
        public virtual extern bool OnFocusShadow { get; set; }
        public virtual extern uint DropShadowColor { get; set; }
        public virtual extern string Text { get; set; }
        public virtual extern short DropShadowWidth { get; set; }
        public virtual extern ThreeDTextConstants ThreeDText { get; set; }
        public virtual extern uint ThreeDTextHighlightColor { get; set; }
        public virtual extern uint ThreeDTextShadowColor { get; set; }
        public virtual extern short ThreeDTextOffset { get; set; }
        public virtual extern short Action { set; }
        public virtual extern AlignTextHConstants AlignTextH { get; set; }
        public virtual extern AlignTextVConstants AlignTextV { get; set; }
    }

    [ComImport]
    [Guid("5F3EEC30-022A-11D2-880D-0000C0E5948C")]
    [DefaultMember("Text")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    [ComSourceInterfaces("EditLib._DfpText\0\0")]


    public partial class fpTextClass : IfpText, fpText, _DfpText_Event
    {
        /// <summary>
        /// Wrapper for the free-text control, with DefaultMember Text. It has no Value property, so
        /// Text and its selection members carry the content. Its let_MouseIcon follows the shared
        /// put pattern.
        /// </summary>
        [DispId(-522)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FBindable)]
        [SpecialName]
        public virtual extern void let_MouseIcon([In, ComAliasName("stdole.IPictureDisp"), MarshalAs(UnmanagedType.Interface)] IPictureDisp pVal);

        [DispId(-512)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FBindable)]
        [SpecialName]
        public virtual extern void let_Font([MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IFontDisp"), In] IFontDisp ppFont);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-552)]
        public virtual extern void AboutBox();

        /// <summary>
        /// OLEDrag here is DispId 97, the lowest of the five.
        /// </summary>
        [DispId(97)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void OLEDrag();
        public virtual extern short MarginTop { get; set; }
        public virtual extern MousePointerConstants MousePointer { get; set; }
        public virtual extern short MarginRight { get; set; }
        public virtual extern short MarginBottom { get; set; }
        public virtual extern uint NullColor { get; set; }
        public virtual extern OnFocusAlignHConstants OnFocusAlignH { get; set; }
        public virtual extern OnFocusAlignVConstants OnFocusAlignV { get; set; }
        public virtual extern bool OnFocusNoSelect { get; set; }
        public virtual extern OnFocusPositionConstants OnFocusPosition { get; set; }
        public virtual extern int SelLength { get; set; }
        public virtual extern int SelStart { get; set; }
        public virtual extern string SelText { get; set; }
        public virtual extern stdole.IFontDisp Font { get; set; }
        public virtual extern ControlTypeConstants ControlType { get; set; }
        public virtual extern bool ButtonDefaultAction { get; set; }
        /// <summary>
        /// AutoCase, CharValidationText, MaxLength, MultiLine, PasswordChar and IncHoriz are
        /// declared only on this class. MaxLength is an int, and PasswordChar is a string rather
        /// than a char.
        /// </summary>
        public virtual extern AutoCaseConstants AutoCase { get; set; }
        public virtual extern string CharValidationText { get; set; }
        public virtual extern int MaxLength { get; set; }
        public virtual extern bool MultiLine { get; set; }
        public virtual extern string PasswordChar { get; set; }
        public virtual extern float IncHoriz { get; set; }
        public virtual extern bool Redraw { get; set; }
        public virtual extern string About { get; }
        public virtual extern uint BorderGrayAreaColor { get; set; }
        public virtual extern bool TabStop { get; set; }
        public virtual extern bool AllowModifiedFlag { get; set; }
        public virtual extern bool NoPrefix { get; set; }
        /// <summary>
        /// ScrollV is a bool setting forwarded like the rest.
        /// </summary>
        public virtual extern bool ScrollV { get; set; }
        public virtual extern bool ThreeDOnFocusInvert { get; set; }
        public virtual extern string fpBoundVal { get; set; }
        public virtual extern AppearanceConstants Appearance { get; set; }
        public virtual extern BorderDropShadowConstants BorderDropShadow { get; set; }
        public virtual extern uint BorderDropShadowColor { get; set; }
        public virtual extern short BorderDropShadowWidth { get; set; }
        public virtual extern uint ThreeDFrameColor { get; set; }
        public virtual extern int hWnd { get; }
        public virtual extern uint ButtonColor { get; set; }
        public virtual extern bool AutoMenu { get; set; }
        public virtual extern ButtonAlignConstants ButtonAlign { get; set; }
        public virtual extern string FontName { get; set; }
        public virtual extern bool FontBold { get; set; }
        public virtual extern bool FontItalic { get; set; }
        public virtual extern uint BackColor { get; set; }
        public virtual extern bool FontStrikethru { get; set; }
        public virtual extern bool FontUnderline { get; set; }
        public virtual extern float FontSize { get; set; }
        public virtual extern OLEDropModeConstants OLEDropMode { get; set; }
        public virtual extern OLEDragModeConstants OLEDragMode { get; set; }
        public virtual extern uint ForeColor { get; set; }
        public virtual extern ThreeDStylesConstants ThreeDInsideStyle { get; set; }
        public virtual extern uint ThreeDInsideHighlightColor { get; set; }
        public virtual extern uint ThreeDInsideShadowColor { get; set; }
        public virtual extern short ThreeDInsideWidth { get; set; }
        public virtual extern ThreeDStylesConstants ThreeDOutsideStyle { get; set; }
        public virtual extern uint ThreeDOutsideHighlightColor { get; set; }
        public virtual extern uint ThreeDOutsideShadowColor { get; set; }
        public virtual extern short ThreeDOutsideWidth { get; set; }
        public virtual extern short ThreeDFrameWidth { get; set; }
        public virtual extern BorderStyleConstants BorderStyle { get; set; }
        public virtual extern uint BorderColor { get; set; }
        public virtual extern short BorderWidth { get; set; }
        public virtual extern bool ButtonDisable { get; set; }
        public virtual extern bool ButtonHide { get; set; }
        public virtual extern short ButtonIncrement { get; set; }
        public virtual extern short ButtonIndex { get; set; }
        public virtual extern short ButtonMin { get; set; }
        public virtual extern short ButtonMax { get; set; }
        public virtual extern string Text { get; set; }
        public virtual extern ButtonStyleConstants ButtonStyle { get; set; }
        public virtual extern short ButtonWidth { get; set; }
        public virtual extern bool ButtonWrap { get; set; }
        public virtual extern bool OnFocusInvert3D { get; set; }
        public virtual extern bool OnFocusShadow { get; set; }
        public virtual extern uint DropShadowColor { get; set; }
        public virtual extern short DropShadowWidth { get; set; }
        public virtual extern ThreeDTextConstants ThreeDText { get; set; }
        public virtual extern uint ThreeDTextHighlightColor { get; set; }
        public virtual extern uint ThreeDTextShadowColor { get; set; }
        public virtual extern bool Enabled { get; set; }
        public virtual extern short ThreeDTextOffset { get; set; }
        /// <summary>
        /// Action is write-only here as in the other four classes. There is no way to read its last
        /// value through this wrapper.
        /// </summary>
        public virtual extern short Action { set; }
        public virtual extern AlignTextHConstants AlignTextH { get; set; }
        public virtual extern AlignTextVConstants AlignTextV { get; set; }
        public virtual extern bool AllowNull { get; set; }
        public virtual extern NoSpecialKeysConstants NoSpecialKeys { get; set; }
        public virtual extern bool AutoAdvance { get; set; }
        public virtual extern bool AutoBeep { get; set; }
        public virtual extern CaretConstants CaretInsert { get; set; }
        public virtual extern CaretConstants CaretOverWrite { get; set; }
        public virtual extern int CharPositionLeft { get; set; }
        public virtual extern stdole.IPictureDisp MouseIcon { get; set; }
        public virtual extern int CharPositionRight { get; set; }
        public virtual extern int CurrentPosition { get; set; }
        public virtual extern UserEntryConstants UserEntry { get; set; }
        public virtual extern bool HideSelection { get; set; }
        public virtual extern uint InvalidColor { get; set; }
        public virtual extern InvalidOptionConstants InvalidOption { get; set; }
        public virtual extern bool IsNull { get; }
        public virtual extern bool IsValid { get; }
        /// <summary>
        /// MarginLeft is declared last here but sits beside MarginTop and the other margins in the
        /// other classes. The position has no effect on how it is called.
        /// </summary>
        public virtual extern short MarginLeft { get; set; }
    }

}
