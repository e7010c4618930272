/*
 * Declares the COM dual interface of a text edit control. The runtime forwards every call to the
 * native object, so there are no managed bodies. Beyond the shared appearance, caret, selection
 * and OLE members, it adds AutoCase, CharValidationText, MaxLength, MultiLine, PasswordChar,
 * IncHoriz and ScrollV. Declaration order fixes the call slots, so the scattered placement of
 * members such as Text, Enabled and MouseIcon must be kept as it is.
 */
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace EditLib
{
	/// <summary>
	/// The Guid is the interface id requested when a COM object is cast to IfpText. DefaultMember
	/// makes Text what a late-bound caller reads or writes when it uses the object itself.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), Guid("5F3EEC2F-022A-11D2-880D-0000C0E5948C"), DefaultMember("Text"), ComImport]
	public interface IfpText
	{
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), SpecialName, DispId(-522), TypeLibFunc(TypeLibFuncFlags.FBindable)]
		void let_MouseIcon([In, MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp pVal);
		
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FBindable), DispId(-512), SpecialName]
		void let_Font([In, ComAliasName("stdole.IFontDisp"), MarshalAs(UnmanagedType.Interface)] stdole.IFontDisp ppFont);
		
		/// <summary>
		/// AboutBox has DispId -552, the same as on IfpLongInteger and IfpMask.
		/// </summary>
		[DispId(-552), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void AboutBox();

		/// <summary>
		/// OLEDrag is DispId 97 here, unlike 108 and 107 on the sibling interfaces.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(97)]
		void OLEDrag();
		/// <summary>
		/// The properties start with MarginTop, and MarginLeft is the very last member. Moving
		/// either would shift every slot between them.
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
		int SelLength { get; set; }
		int SelStart { get; set; }
		string SelText { get; set; }
		stdole.IFontDisp Font { get; set; }
		ControlTypeConstants ControlType { get; set; }
		bool ButtonDefaultAction { get; set; }
		AutoCaseConstants AutoCase { get; set; }
		string CharValidationText { get; set; }
		/// <summary>
		/// MaxLength is an int, while PasswordChar is typed as a string rather than a char.
		/// </summary>
		int MaxLength { get; set; }
		bool MultiLine { get; set; }
		string PasswordChar { get; set; }
		/// <summary>
		/// IncHoriz is a float, unlike the int IncInt on IfpLongInteger.
		/// </summary>
		float IncHoriz { get; set; }
		bool Redraw { get; set; }
		string About { get; }
		uint BorderGrayAreaColor { get; set; }
		bool TabStop { get; set; }
		bool AllowModifiedFlag { get; set; }
		bool NoPrefix { get; set; }
		bool ScrollV { get; set; }
		bool ThreeDOnFocusInvert { get; set; }
		string fpBoundVal { get; set; }
		AppearanceConstants Appearance { get; set; }
		BorderDropShadowConstants BorderDropShadow { get; set; }
		uint BorderDropShadowColor { get; set; }
		short BorderDropShadowWidth { get; set; }
		uint ThreeDFrameColor { get; set; }
		/// <summary>
		/// hWnd is read-only and holds the window handle as a 32-bit int.
		/// </summary>
		int hWnd { get; }
		uint ButtonColor { get; set; }
		bool AutoMenu { get; set; }
		ButtonAlignConstants ButtonAlign { get; set; }
		string FontName { get; set; }
		bool FontBold { get; set; }
		bool FontItalic { get; set; }
		uint BackColor { get; set; }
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
		uint ThreeDTextShadowColor { get; set; }
		bool Enabled { get; set; }
		short ThreeDTextOffset { get; set; }
		/// <summary>
		/// Action has a setter only, so callers can assign it but cannot query it.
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
		int CharPositionLeft { get; set; }
		stdole.IPictureDisp MouseIcon { get; set; }
		int CharPositionRight { get; set; }
		int CurrentPosition { get; set; }
		UserEntryConstants UserEntry { get; set; }
		bool HideSelection { get; set; }
		uint InvalidColor { get; set; }
		InvalidOptionConstants InvalidOption { get; set; }
		/// <summary>
		/// IsNull and IsValid are getters only, so callers can inspect them but not set them.
		/// </summary>
		bool IsNull { get; }
		bool IsValid { get; }
		short MarginLeft { get; set; }
	}
}
