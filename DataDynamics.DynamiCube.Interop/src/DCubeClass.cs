/*
 * Declares the managed face of a COM grid control in which every member is an extern stub: the
 * runtime forwards each call to the control's member with the matching dispatch ID. Callers set
 * string and enum properties for the data source, layout, colors and printing. They read cells,
 * headings and depths by row and column index, and they print, save, load or export through the
 * methods. The same row and column indexes feed GetNextRow, GetRowDepth, get_RowHeading,
 * DataPosition and the cell getters, so an index from one call can be passed to the next. No
 * fields are declared, so all state lives in the control and each property read crosses into COM.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using stdole;

namespace DataDynamics.DynamiCube.Interop
{
	/// <summary>
	/// The runtime supplies every method body through COM, so members need no code here, and events
	/// are exposed through the listed source interface.
	/// </summary>
	[ComImport,
	ClassInterface(ClassInterfaceType.None),
	TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl),
	Guid("6D63F73D-3688-3000-9C0F-00A0C90F29FC"),
	ComSourceInterfaces("DataDynamics.DynamiCube.Interop.IDCubeEvents\0\0")]
	public class DCubeClass : IDCube, DCube
	{
		/// <summary>
		/// Each font property comes as get, let and set methods sharing one dispatch ID; let passes
		/// the font by value and set passes it by reference.
		/// </summary>
		[DispId(42), TypeLibFunc((short) 4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern StdFont get_HeadingsFont();
		/// <summary>
		/// Although it is named retval, the parameter is an input marked In: let passes the
		/// caller's font object to the control, and the shared DispId 42 ties it to the getter
		/// above.
		/// </summary>
		[DispId(42), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc((short) 4)]
		public virtual extern void let_HeadingsFont([In, MarshalAs(UnmanagedType.Interface)] StdFont retval);
		/// <summary>
		/// The ref parameter passes the caller's StdFont variable rather than its value; because
		/// the DispId matches, the call reaches the same HeadingsFont property as the let form.
		/// </summary>
		[DispId(42), TypeLibFunc((short) 4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void set_HeadingsFont([In, MarshalAs(UnmanagedType.Interface)] ref StdFont retval);
		/// <summary>
		/// TypeLibFunc value 4 is the FBindable flag of TypeLibFuncFlags, which marks the property
		/// as bindable; every HeadingsFont, FieldFont, TotalsFont and Font accessor carries it.
		/// </summary>
		[DispId(43), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc((short) 4)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern StdFont get_FieldFont();
		/// <summary>
		/// Let form of FieldFont; the font reaches the control as an interface pointer, marshalled
		/// as UnmanagedType.Interface.
		/// </summary>
		[DispId(43), TypeLibFunc((short) 4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void let_FieldFont([In, MarshalAs(UnmanagedType.Interface)] StdFont retval);
		/// <summary>
		/// Set form of FieldFont; all three FieldFont accessors must keep the value 43 together, or
		/// get and assign would reach different members.
		/// </summary>
		[DispId(43), TypeLibFunc((short) 4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void set_FieldFont([In, MarshalAs(UnmanagedType.Interface)] ref StdFont retval);
		/// <summary>
		/// DispId 49 falls between DCRecordSource (48) and Version (50), so fonts and other
		/// properties share one numbering; a new member needs a number that no other member in this
		/// class uses.
		/// </summary>
		[DispId(49), TypeLibFunc((short) 4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern StdFont get_TotalsFont();
		/// <summary>
		/// Let form of TotalsFont, passing the font object into the control as an interface
		/// pointer.
		/// </summary>
		[DispId(49), TypeLibFunc((short) 4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void let_TotalsFont([In, MarshalAs(UnmanagedType.Interface)] StdFont retval);
		/// <summary>
		/// Set form of TotalsFont; its attributes are listed in a different order from its
		/// siblings, but attribute order has no effect in C#.
		/// </summary>
		[TypeLibFunc((short) 4), DispId(49), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void set_TotalsFont([In, MarshalAs(UnmanagedType.Interface)] ref StdFont retval);
		/// <summary>
		/// Negative dispatch ID used for the standard font property of controls, so containers can
		/// find it without knowing this control.
		/// </summary>
		[DispId(-512), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc((short) 4)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern StdFont get_Font();
		/// <summary>
		/// Let form of the stock font property, reached through the same DispId -512 as the getter.
		/// </summary>
		[TypeLibFunc((short) 4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-512)]
		public virtual extern void let_Font([In, MarshalAs(UnmanagedType.Interface)] StdFont retval);
		/// <summary>
		/// Set form of the stock font, passing the caller's font variable by reference.
		/// </summary>
		[DispId(-512), TypeLibFunc((short) 4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void set_Font([In, MarshalAs(UnmanagedType.Interface)] ref StdFont retval);
		/// <summary>
		/// TypeLibFunc 0x40 is the FHidden flag, which keeps this member out of object browsers
		/// while leaving it callable.
		/// </summary>
		[TypeLibFunc((short) 0x40), DispId(500), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void PerformanceDlg();
		/// <summary>
		/// A call is sent by its dispatch ID, so changing any ID here calls a different member of
		/// the control or fails at run time.
		/// </summary>
		[DispId(530), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern int GetNextCol([In] int Column);
		/// <summary>
		/// Hex and decimal IDs are mixed in this class: 0x20d is 525, so GetNextRow's ID lies below
		/// GetNextCol's 530 even though it is declared after it. Compare numbers in one base when
		/// adding members.
		/// </summary>
		[DispId(0x20d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern int GetNextRow([In] int Row);
		/// <summary>
		/// 0x1f7 is 503; this takes a column index, the same index that get_ColHeading pairs with a
		/// depth argument.
		/// </summary>
		[DispId(0x1f7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern int GetColDepth([In] int Column);
		/// <summary>
		/// 0x1f8 is 504, the ID right after GetColDepth's 503; the row form takes a row index where
		/// the column form takes a column index.
		/// </summary>
		[DispId(0x1f8), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern int GetRowDepth([In] int Row);
		/// <summary>
		/// Negative dispatch ID used for the standard refresh method, so containers that repaint
		/// controls generically reach this one.
		/// </summary>
		[DispId(-550), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void Refresh();
		/// <summary>
		/// 0x1fa is 506; PrintPreview takes no arguments and returns nothing, so the caller gets no
		/// result from it.
		/// </summary>
		[DispId(0x1fa), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void PrintPreview();
		/// <summary>
		/// The page range is passed as 16-bit values, so page numbers above 32767 cannot be given.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1fb)]
		public virtual extern bool Print([In] bool DisplayPrintDialog, [In] short FromPage, [In] short ToPage);
		/// <summary>
		/// RefreshData (0x1fc, 508) is a separate member from the stock Refresh at -550; calling
		/// one through this wrapper does not call the other.
		/// </summary>
		[DispId(0x1fc), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void RefreshData();
		/// <summary>
		/// RecalcData's ID 0x24a is 586, far from RefreshData's 508, so IDs here are not grouped by
		/// purpose; look each one up rather than inferring it from its neighbours.
		/// </summary>
		[DispId(0x24a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void RecalcData();
		/// <summary>
		/// DataPosition takes a row index and then a column index and returns an int; swapping the
		/// arguments still compiles but passes the column where the row is expected.
		/// </summary>
		[DispId(0x1fd), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern int DataPosition([In] int Row, [In] int Column);
		/// <summary>
		/// Returns a double for every cell; use get_IsNull with the same row and column to tell an
		/// empty cell from a zero value.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1ff)]
		public virtual extern double gbrisaNexValue([In] int Row, [In] int Column);
        /// <summary>
        /// This is a method taking row and column rather than a C# property, because C# properties
        /// other than indexers cannot take arguments; the get_ prefix marks it as the getter of a
        /// parameterised COM property.
        /// </summary>
        [DispId(590), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern bool get_IsNull([In] int Row, [In] int Column);
		/// <summary>
		/// 0x252 is 594, placed between FilteredFieldForeColor (593) and HeaderBackColor (595), so
		/// the filtered-field, header and footer settings each sit beside their own color IDs.
		/// </summary>
		[DispId(0x252), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern StdFont get_FilteredFieldFont();
		/// <summary>
		/// Let form of FilteredFieldFont; this accessor and the getter carry no TypeLibFunc
		/// attribute, while the set form below carries the bindable flag.
		/// </summary>
		[DispId(0x252), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void let_FilteredFieldFont([In, MarshalAs(UnmanagedType.Interface)] StdFont retval);
		/// <summary>
		/// Set form of FilteredFieldFont, taking the font variable by reference and carrying the
		/// bindable flag 4.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc((short) 4), DispId(0x252)]
		public virtual extern void set_FilteredFieldFont([In, MarshalAs(UnmanagedType.Interface)] ref StdFont retval);
		/// <summary>
		/// 0x255 is 597, between HeaderForeColor (596) and FooterBackColor (598).
		/// </summary>
		[DispId(0x255), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern StdFont get_HeaderFont();
		/// <summary>
		/// Let form of HeaderFont; the font is passed into the control as an interface pointer.
		/// </summary>
		[DispId(0x255), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void let_HeaderFont([In, MarshalAs(UnmanagedType.Interface)] StdFont retval);
		/// <summary>
		/// Set form of HeaderFont, passing the caller's font variable by reference under the same
		/// ID 597.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x255), TypeLibFunc((short) 4)]
		public virtual extern void set_HeaderFont([In, MarshalAs(UnmanagedType.Interface)] ref StdFont retval);
		/// <summary>
		/// FooterFont uses decimal 600, one above FooterForeColor (599), so the footer font sits
		/// next to its own color properties.
		/// </summary>
		[DispId(600), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern StdFont get_FooterFont();
		/// <summary>
		/// Let form of FooterFont; the getter and this accessor carry no TypeLibFunc attribute,
		/// while the set form below has the bindable flag.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(600)]
		public virtual extern void let_FooterFont([In, MarshalAs(UnmanagedType.Interface)] StdFont retval);
		/// <summary>
		/// Set form of FooterFont, passing the font variable by reference.
		/// </summary>
		[DispId(600), TypeLibFunc((short) 4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void set_FooterFont([In, MarshalAs(UnmanagedType.Interface)] ref StdFont retval);
		/// <summary>
		/// Path strings are marshalled as BSTRs; the result reports whether the control saved or
		/// loaded the file.
		/// </summary>
		[DispId(0x201), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern bool Save([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In] SaveOptions Options);
		/// <summary>
		/// Load takes only the file name and, unlike Save, has no options argument, so the caller
		/// passes no SaveOptions value when reading a file back.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x202)]
		public virtual extern bool Load([In, MarshalAs(UnmanagedType.BStr)] string FileName);
		/// <summary>
		/// Headings come back as variants, so the caller must check the runtime type before
		/// casting.
		/// </summary>
		[DispId(0x203), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Struct)] 
		public virtual extern object get_ColHeading([In] int Column, [In] int Depth);
		/// <summary>
		/// Row counterpart of get_ColHeading, with ID 0x204 (516) one above the column form's 0x203
		/// (515); it takes a row index and a depth.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x204)]
		[return: MarshalAs(UnmanagedType.Struct)] 
		public virtual extern object get_RowHeading([In] int Row, [In] int Depth);
		/// <summary>
		/// The record is passed as a variant, so the caller's value is converted to a COM variant
		/// on the call.
		/// </summary>
		[DispId(0x205), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void AddRow([In, MarshalAs(UnmanagedType.Struct)] object Record);
		/// <summary>
		/// Negative dispatch ID used for the standard about box of controls.
		/// </summary>
		[DispId(-552), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void About();
		/// <summary>
		/// CalcHit takes no arguments, so anything it reports is worked out inside the control; the
		/// result comes back as a HitRecord interface reference.
		/// </summary>
		[DispId(540), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern HitRecord CalcHit();
		/// <summary>
		/// AddRowEx passes the record as a variant exactly like AddRow but under its own ID 0x222
		/// (546), so the two reach different members of the control.
		/// </summary>
		[DispId(0x222), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void AddRowEx([In, MarshalAs(UnmanagedType.Struct)] object Record);

        /// <summary>
        /// These property forms share their names with the GetNext and Get-Depth methods but use
        /// their own dispatch IDs, so one cannot replace the other.
        /// </summary>
        [TypeLibFunc((short)64), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(548)]
		public virtual extern int get_NextCol([In] int Column);
		/// <summary>
		/// 0x225 is 549; like get_NextCol it is hidden with flag 0x40, and its ID is distinct from
		/// GetNextRow's 525.
		/// </summary>
		[DispId(0x225), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc((short) 0x40)]
		public virtual extern int get_NextRow([In] int Row);
		/// <summary>
		/// ID 550, written in decimal and hidden by flag 0x40; this is the property form beside
		/// GetColDepth (503).
		/// </summary>
		[DispId(550), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc((short) 0x40)]
		public virtual extern int get_ColDepth([In] int Column);
		/// <summary>
		/// 0x227 is 551, hidden by flag 0x40; this is the property form beside GetRowDepth (504).
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x227), TypeLibFunc((short) 0x40)]
		public virtual extern int get_RowDepth([In] int Row);
		/// <summary>
		/// _PropSheet takes no arguments and is hidden with flag 0x40; PropSheet below takes an
		/// Options integer under a different ID, so the two are separate members.
		/// </summary>
		[TypeLibFunc((short) 0x40), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x22f)]
		public virtual extern void _PropSheet();
		/// <summary>
		/// Both arguments are marshalled as IDispatch, so any object passed must expose a dispatch
		/// interface.
		/// </summary>
		[DispId(0x235), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void _DDRenderToCanvas([In, MarshalAs(UnmanagedType.IDispatch)] object pPrinter, [In, MarshalAs(UnmanagedType.IDispatch)] object pPages);
		/// <summary>
		/// 0x23c is 572; the Options integer goes to the control as given, and this member is also
		/// hidden with flag 0x40.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x23c), TypeLibFunc((short) 0x40)]
		public virtual extern void PropSheet([In] int Options);
		/// <summary>
		/// SetPreviewColumnWidth and GetPreviewColumnWidth use consecutive IDs 0x23f and 0x240 (575
		/// and 576) and take the same column index. Widths are int here, while get_ColWidth uses
		/// float.
		/// </summary>
		[DispId(0x23f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void SetPreviewColumnWidth([In] int Column, [In] int Width);
		/// <summary>
		/// Reads back the preview width for one column and is the counterpart of
		/// SetPreviewColumnWidth.
		/// </summary>
		[DispId(0x240), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern int GetPreviewColumnWidth([In] int Column);
		/// <summary>
		/// Takes no index and returns one int for the preview; 0x241 is 577, the next ID after the
		/// width pair.
		/// </summary>
		[DispId(0x241), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern int GetPreviewColumnCount();

        /// <summary>
        /// Returns the cell as a BSTR that is marshalled to a managed string, giving text where the
        /// double-returning cell getter gives a number.
        /// </summary>
        [DispId(0x243), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string get_TextValue([In] int Row, [In] int Column);

		/// <summary>
		/// EnsureVisible takes row then column, the same order as the cell getters, and returns
		/// nothing.
		/// </summary>
		[DispId(0x244), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void EnsureVisible([In] int Row, [In] int Column);
		/// <summary>
		/// Expand chooses between expanding and collapsing; RowIndex and FieldPosition together
		/// pick the heading, and IsRowHeadingExpanded takes the same two values.
		/// </summary>
		[DispId(0x245), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void ExpandRow([In] int RowIndex, [In] int FieldPosition, [In] bool Expand);
		/// <summary>
		/// Column counterpart of ExpandRow, with ID 0x246 (582) next to ExpandRow's 0x245 (581).
		/// </summary>
		[DispId(0x246), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void ExpandColumn([In] int ColumnIndex, [In] int FieldPosition, [In] bool Expand);
		/// <summary>
		/// Takes the same RowIndex and FieldPosition pair as ExpandRow, so values passed to one can
		/// be passed to the other.
		/// </summary>
		[DispId(0x247), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern bool IsRowHeadingExpanded([In] int RowIndex, [In] int FieldPosition);
		/// <summary>
		/// Column counterpart of IsRowHeadingExpanded, with ID 0x248 (584).
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x248)]
		public virtual extern bool IsColumnHeadingExpanded([In] int ColumnIndex, [In] int FieldPosition);
		/// <summary>
		/// Unlike GetColDepth, GetMaxColDepth takes no index and returns one int for the whole
		/// control; 0x24c is 588.
		/// </summary>
		[DispId(0x24c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern int GetMaxColDepth();
		/// <summary>
		/// Row counterpart of GetMaxColDepth, with ID 0x24d (589).
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x24d)]
		public virtual extern int GetMaxRowDepth();
		/// <summary>
		/// Takes a column index and returns a bool; 0x259 is 601, and IsRowHasTotal follows at 602,
		/// written in decimal.
		/// </summary>
		[DispId(0x259), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern bool IsColumnHasTotal([In] int ColumnIndex);
		/// <summary>
		/// Row counterpart of IsColumnHasTotal, taking a row index.
		/// </summary>
		[DispId(602), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern bool IsRowHasTotal([In] int RowIndex);		

		/// <summary>
		/// Defaults apply only to callers compiled against this signature; COM clients that leave
		/// arguments out rely on the control's own defaults.
		/// </summary>
		[DispId(0x24b), 
		 MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ExportToExcel([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In]bool includeTotals = true, [In]bool exportFormattedNumbers = true, [In]bool includeColors = true, [In]bool mergeSameRowsAndColumns = false);

		/// <summary>
		/// Takes the same options as ExportToExcel, so both exports can be called with one set of
		/// settings.
		/// </summary>
		[DispId(0x25c), 
		MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void ExportToHTML([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In]bool includeTotals = true, [In]bool exportFormattedNumbers = true, [In]bool includeColors = true, [In]bool mergeSameRowsAndColumns = false);

        /// <summary>
        /// The field comes back as a COM interface, so the caller holds a reference to the
        /// control's own field object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x25b)]
        [return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern Field GetDataFieldFromColumn([In] int ColumnIndex);

		/// <summary>
		/// Properties of IDCube, bound by dispatch ID like the methods above.
		/// </summary>
		[DispId(41)]
		public virtual extern string DataSource { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Alignment values are AlignmentConstants, passed as their int codes; DCCenterCenter, for
		/// example, goes to the control as 4.
		/// </summary>
		[DispId(3)]
		public virtual extern AlignmentConstants RowAlignment { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Column counterpart of RowAlignment at DispId 4, using the same AlignmentConstants codes.
		/// </summary>
		[DispId(4)]
		public virtual extern AlignmentConstants ColAlignment { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Row heading style as a HeadingStyles value, passed to the control as its integer code.
		/// </summary>
		[DispId(5)]
		public virtual extern HeadingStyles RowStyle { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Column heading style at DispId 6, the next ID after RowStyle's 5.
		/// </summary>
		[DispId(6)]
		public virtual extern HeadingStyles ColStyle { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// The property and its enum type share the name OutlineIconAlignment; C# allows a member
		/// named like its own type and resolves the name from context.
		/// </summary>
		[DispId(7)]
		public virtual extern OutlineIconAlignment OutlineIconAlignment { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Colors here are unsigned 32-bit values, so a code with the top bit set stays positive in
		/// a uint, where an int would show it as negative.
		/// </summary>
		[DispId(8)]
		public virtual extern uint GridColor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// -501 is the standard dispatch ID for a control's background color, so containers can set
		/// it generically.
		/// </summary>
		[DispId(-501)]
		public virtual extern uint BackColor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// The connection settings are plain strings marshalled on each get and set; nothing on
		/// this side checks them.
		/// </summary>
		[DispId(44)]
		public virtual extern string DCConnect { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Database name string at DispId 45, next to DCConnect's 44.
		/// </summary>
		[DispId(45)]
		public virtual extern string DCDatabaseName { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Only a getter is declared, so assigning ColCount does not compile.
		/// </summary>
		[DispId(46)]
		public virtual extern int ColCount { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
		/// <summary>
		/// Cursor appearance as a CursorStyles code: 0 for DCLight, 1 for DCHeavy.
		/// </summary>
		[DispId(9)]
		public virtual extern CursorStyles CursorStyle { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Background color of field cells, as an unsigned 32-bit value.
		/// </summary>
		[DispId(10)]
		public virtual extern uint FieldsBackColor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Foreground color of field cells at DispId 11, next to the back color at 10.
		/// </summary>
		[DispId(11)]
		public virtual extern uint FieldsForeColor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Heading foreground color; the heading back color follows at DispId 13.
		/// </summary>
		[DispId(12)]
		public virtual extern uint HeadingsForeColor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Heading background color, as an unsigned 32-bit value.
		/// </summary>
		[DispId(13)]
		public virtual extern uint HeadingsBackColor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Like ColCount, RowCount has only a getter.
		/// </summary>
		[DispId(47)]
		public virtual extern int RowCount { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
		/// <summary>
		/// Record source string at DispId 48; it sits with DCConnect, DCDatabaseName and
		/// DCConnectType among the data-source settings.
		/// </summary>
		[DispId(48)]
		public virtual extern string DCRecordSource { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Totals background color at 14; the totals fore color is at 15 and the totals font at 49.
		/// </summary>
		[DispId(14)]
		public virtual extern uint TotalsBackColor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Totals foreground color, as an unsigned value.
		/// </summary>
		[DispId(15)]
		public virtual extern uint TotalsForeColor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Read-only string with no setter, so only the control supplies its value.
		/// </summary>
		[DispId(50)]
		public virtual extern string Version { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
		/// <summary>
		/// Grid line style as a GridStyles code; GridColor at DispId 8 holds the color.
		/// </summary>
		[DispId(16)]
		public virtual extern GridStyles GridStyle { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// -513 is the standard dispatch ID for a control's foreground color.
		/// </summary>
		[DispId(-513)]
		public virtual extern uint ForeColor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// AllowFiltering is a bool; in COM interop it is converted to and from a VARIANT_BOOL on
		/// each call.
		/// </summary>
		[DispId(17)]
		public virtual extern bool AllowFiltering { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// DispId 1 is the lowest positive ID in the class and belongs to this property, not to any
		/// method.
		/// </summary>
		[DispId(1)]
		public virtual extern bool AllowUserPivotFields { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// LeftMargin, RightMargin, TopMargin and BottomMargin are floats with consecutive IDs 18
		/// to 21.
		/// </summary>
		[DispId(18)]
		public virtual extern float LeftMargin { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Right margin float at DispId 19.
		/// </summary>
		[DispId(19)]
		public virtual extern float RightMargin { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Top margin float at DispId 20.
		/// </summary>
		[DispId(20)]
		public virtual extern float TopMargin { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Bottom margin float at DispId 21.
		/// </summary>
		[DispId(21)]
		public virtual extern float BottomMargin { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Header and footer margins follow at 22 and 23, after the four edge margins.
		/// </summary>
		[DispId(22)]
		public virtual extern float HeaderMargin { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Footer margin float at DispId 23.
		/// </summary>
		[DispId(23)]
		public virtual extern float FooterMargin { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Footer caption text; HeaderCaption follows at 52, while the header and footer fonts and
		/// colors use IDs near 600.
		/// </summary>
		[DispId(51)]
		public virtual extern string FooterCaption { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Header caption string at DispId 52.
		/// </summary>
		[DispId(52)]
		public virtual extern string HeaderCaption { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Header justification as a Justification code; the footer form follows at 25.
		/// </summary>
		[DispId(24)]
		public virtual extern Justification HeaderJustification { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Footer justification at DispId 25, with the same Justification codes.
		/// </summary>
		[DispId(25)]
		public virtual extern Justification FooterJustification { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Page break settings are 16-bit shorts, so they hold values only up to 32767.
		/// </summary>
		[DispId(26)]
		public virtual extern short ColPageBreak { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Row page break, also a short, at DispId 27.
		/// </summary>
		[DispId(27)]
		public virtual extern short RowPageBreak { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Bool at DispId 28; the row headings form follows at 29.
		/// </summary>
		[DispId(28)]
		public virtual extern bool ColHeadingsOnEveryPage { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Bool at DispId 29, the row counterpart of ColHeadingsOnEveryPage.
		/// </summary>
		[DispId(29)]
		public virtual extern bool RowHeadingsOnEveryPage { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// DCOptions is an object, so it crosses as a COM VARIANT and callers must check its
		/// runtime type after reading.
		/// </summary>
		[DispId(53)]
		public virtual extern object DCOptions { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Bool at DispId 54.
		/// </summary>
		[DispId(54)]
		public virtual extern bool AutoDataRefresh { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// DispId 6787 stands well apart from the other property IDs, so a search for free numbers
		/// in the 500s and 600s will not show it.
		/// </summary>
		[DispId(6787)]
		public virtual extern bool PageFieldsWrap { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Bool at DispId 606, next to LoadProgressNotifyDelay at 605.
		/// </summary>
		[DispId(606)]
		public virtual extern bool IncludeColorsInPrintout { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Column spacing as a float at DispId 30.
		/// </summary>
		[DispId(30)]
		public virtual extern float PrinterColumnSpacing { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Connection type as a DCConnectTypes code; ddCubeCustom has the same code as DCCT_ADO, 5,
		/// so a value read back cannot tell the two names apart, and DCCT_UNBOUND is 99.
		/// </summary>
		[DispId(32)]
		public virtual extern DCConnectTypes DCConnectType { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Query timeout as an int at DispId 2.
		/// </summary>
		[DispId(2)]
		public virtual extern int DCQueryTimeOut { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// The SQL date-part strings use consecutive IDs 58 to 61, in year, quarter, month and week
		/// order.
		/// </summary>
		[DispId(58)]
		public virtual extern string SQLYearPart { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Quarter-part string at DispId 59.
		/// </summary>
		[DispId(59)]
		public virtual extern string SQLQuarterPart { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Month-part string at DispId 60.
		/// </summary>
		[DispId(60)]
		public virtual extern string SQLMonthPart { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Week-part string at DispId 61.
		/// </summary>
		[DispId(61)]
		public virtual extern string SQLWeekPart { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// -504 is the standard dispatch ID for a control's border style; values are
		/// BorderStyleConstants, 0 for none and 1 for fixed single.
		/// </summary>
		[DispId(-504)]
		public virtual extern BorderStyleConstants BorderStyle { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Selection bounds use IDs 62 to 65: start column, start row, end column, end row.
		/// </summary>
		[DispId(62)]
		public virtual extern int SelStartCol { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Start row of the selection at DispId 63.
		/// </summary>
		[DispId(63)]
		public virtual extern int SelStartRow { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// End column of the selection at DispId 64.
		/// </summary>
		[DispId(64)]
		public virtual extern int SelEndCol { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// End row of the selection at DispId 65.
		/// </summary>
		[DispId(65)]
		public virtual extern int SelEndRow { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Bool at DispId 33.
		/// </summary>
		[DispId(33)]
		public virtual extern bool AllowSplitters { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Bool at DispId 34.
		/// </summary>
		[DispId(34)]
		public virtual extern bool QueryByPass { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Path string at DispId 66, the highest of the low-numbered property IDs below 200.
		/// </summary>
		[DispId(66)]
		public virtual extern string DataPath { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Caption string at DispId 40.
		/// </summary>
		[DispId(40)]
		public virtual extern string DataNotAvailableCaption { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Fields has only a getter and returns the control's collection object; the other
		/// Fields-typed properties below are getter-only too.
		/// </summary>
		[DispId(200)]
		public virtual extern Fields Fields { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
		/// <summary>
		/// Row field collection at DispId 201.
		/// </summary>
		[DispId(201)]
		public virtual extern Fields RowFields { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
		/// <summary>
		/// Column field collection at DispId 202.
		/// </summary>
		[DispId(202)]
		public virtual extern Fields ColFields { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
		/// <summary>
		/// Data field collection at DispId 203.
		/// </summary>
		[DispId(203)]
		public virtual extern Fields DataFields { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
		/// <summary>
		/// Hidden field collection at DispId 205.
		/// </summary>
		[DispId(205)]
		public virtual extern Fields HiddenFields { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
		/// <summary>
		/// Page field collection at DispId 531, apart from the 200-range collections.
		/// </summary>
		[DispId(531)]
		public virtual extern Fields PageFields { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
		/// <summary>
		/// Bool at DispId 534.
		/// </summary>
		[DispId(534)]
		public virtual extern bool PageFieldsVisible { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Orientation as a PrtOrientation code at DispId 547.
		/// </summary>
		[DispId(547)]
		public virtual extern PrtOrientation PrinterOrientation { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Color at DispId 591, the first of the run from 591 to 599 that also holds the
		/// filtered-field and header fonts at 594 and 597.
		/// </summary>
		[DispId(591)]
		public virtual extern uint CubeBackColor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Filtered-field background color at DispId 592.
		/// </summary>
		[DispId(592)]
		public virtual extern uint FilteredFieldBackColor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Filtered-field foreground color at DispId 593.
		/// </summary>
		[DispId(593)]
		public virtual extern uint FilteredFieldForeColor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Header background color at DispId 595.
		/// </summary>
		[DispId(595)]
		public virtual extern uint HeaderBackColor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Header foreground color at DispId 596.
		/// </summary>
		[DispId(596)]
		public virtual extern uint HeaderForeColor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Footer background color at DispId 598.
		/// </summary>
		[DispId(598)]
		public virtual extern uint FooterBackColor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Footer foreground color at DispId 599.
		/// </summary>
		[DispId(599)]
		public virtual extern uint FooterForeColor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Int at DispId 605.
		/// </summary>
		[DispId(605)]
		public virtual extern int LoadProgressNotifyDelay { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Bool at 554; the column form follows at 555.
		/// </summary>
		[DispId(554)]
		public virtual extern bool PrintRowFieldNames { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Bool at DispId 555.
		/// </summary>
		[DispId(555)]
		public virtual extern bool PrintColFieldNames { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// DriverPrompt is a 16-bit short at DispId 557.
		/// </summary>
		[DispId(557)]
		public virtual extern short DriverPrompt { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// String at DispId 571, read and written like the other connection settings.
		/// </summary>
		[DispId(571)]
		public virtual extern string Password { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// -521 is the standard dispatch ID for a control's mouse pointer; it takes
		/// MousePointerConstants codes.
		/// </summary>
		[DispId(-521)]
		public virtual extern MousePointerConstants MousePointer { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Bool at DispId 574.
		/// </summary>
		[DispId(574)]
		public virtual extern bool PrinterSizeToFit { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Job name string at DispId 611, the highest ID in the 600s here.
		/// </summary>
		[DispId(611)]
		public virtual extern string PrinterJobName { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		/// <summary>
		/// The column width takes a column argument, so it is written as get_ and set_ methods
		/// because C# properties other than indexers take no arguments. Widths are floats here,
		/// unlike the int preview widths.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern float get_ColWidth([In] int Column);
		/// <summary>
		/// Setter for one column's width: the column index comes first and retval carries the new
		/// width in.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void set_ColWidth([In] int Column, [In] float retval);
	}
}
