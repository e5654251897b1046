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
	public class DCubeClass : IDCube, DCube,IDCubeEvents_Event
	{
		/// <summary>
		/// Each font property comes as get, let and set methods sharing one dispatch ID; let passes
		/// the font by value and set passes it by reference.
		/// </summary>
		[DispId(42), TypeLibFunc((short) 4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern StdFont get_HeadingsFont();
		[DispId(42), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc((short) 4)]
		public virtual extern void let_HeadingsFont([In, MarshalAs(UnmanagedType.Interface)] StdFont retval);
		[DispId(42), TypeLibFunc((short) 4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void set_HeadingsFont([In, MarshalAs(UnmanagedType.Interface)] ref StdFont retval);
		[DispId(43), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc((short) 4)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern StdFont get_FieldFont();
		[DispId(43), TypeLibFunc((short) 4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void let_FieldFont([In, MarshalAs(UnmanagedType.Interface)] StdFont retval);
		[DispId(43), TypeLibFunc((short) 4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void set_FieldFont([In, MarshalAs(UnmanagedType.Interface)] ref StdFont retval);
		[DispId(49), TypeLibFunc((short) 4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern StdFont get_TotalsFont();
		[DispId(49), TypeLibFunc((short) 4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void let_TotalsFont([In, MarshalAs(UnmanagedType.Interface)] StdFont retval);
		[TypeLibFunc((short) 4), DispId(49), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void set_TotalsFont([In, MarshalAs(UnmanagedType.Interface)] ref StdFont retval);
		/// <summary>
		/// Negative dispatch ID used for the standard font property of controls, so containers can
		/// find it without knowing this control.
		/// </summary>
		[DispId(-512), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc((short) 4)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern StdFont get_Font();
		[TypeLibFunc((short) 4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-512)]
		public virtual extern void let_Font([In, MarshalAs(UnmanagedType.Interface)] StdFont retval);
		[DispId(-512), TypeLibFunc((short) 4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void set_Font([In, MarshalAs(UnmanagedType.Interface)] ref StdFont retval);
		[TypeLibFunc((short) 0x40), DispId(500), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void PerformanceDlg();
		/// <summary>
		/// A call is sent by its dispatch ID, so changing any ID here calls a different member of
		/// the control or fails at run time.
		/// </summary>
		[DispId(530), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern int GetNextCol([In] int Column);
		[DispId(0x20d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern int GetNextRow([In] int Row);
		[DispId(0x1f7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern int GetColDepth([In] int Column);
		[DispId(0x1f8), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern int GetRowDepth([In] int Row);
		/// <summary>
		/// Negative dispatch ID used for the standard refresh method, so containers that repaint
		/// controls generically reach this one.
		/// </summary>
		[DispId(-550), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void Refresh();
		[DispId(0x1fa), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void PrintPreview();
		/// <summary>
		/// The page range is passed as 16-bit values, so page numbers above 32767 cannot be given.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1fb)]
		public virtual extern bool Print([In] bool DisplayPrintDialog, [In] short FromPage, [In] short ToPage);
		[DispId(0x1fc), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void RefreshData();
		[DispId(0x24a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void RecalcData();
		[DispId(0x1fd), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern int DataPosition([In] int Row, [In] int Column);
		/// <summary>
		/// Returns a double for every cell; use get_IsNull with the same row and column to tell an
		/// empty cell from a zero value.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1ff)]
		public virtual extern double gbrisaNexValue([In] int Row, [In] int Column);
        [DispId(590), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern bool get_IsNull([In] int Row, [In] int Column);
		[DispId(0x252), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern StdFont get_FilteredFieldFont();
		[DispId(0x252), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void let_FilteredFieldFont([In, MarshalAs(UnmanagedType.Interface)] StdFont retval);
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc((short) 4), DispId(0x252)]
		public virtual extern void set_FilteredFieldFont([In, MarshalAs(UnmanagedType.Interface)] ref StdFont retval);
		[DispId(0x255), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern StdFont get_HeaderFont();
		[DispId(0x255), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void let_HeaderFont([In, MarshalAs(UnmanagedType.Interface)] StdFont retval);
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x255), TypeLibFunc((short) 4)]
		public virtual extern void set_HeaderFont([In, MarshalAs(UnmanagedType.Interface)] ref StdFont retval);
		[DispId(600), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern StdFont get_FooterFont();
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(600)]
		public virtual extern void let_FooterFont([In, MarshalAs(UnmanagedType.Interface)] StdFont retval);
		[DispId(600), TypeLibFunc((short) 4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void set_FooterFont([In, MarshalAs(UnmanagedType.Interface)] ref StdFont retval);
		/// <summary>
		/// Path strings are marshalled as BSTRs; the result reports whether the control saved or
		/// loaded the file.
		/// </summary>
		[DispId(0x201), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern bool Save([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In] SaveOptions Options);
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x202)]
		public virtual extern bool Load([In, MarshalAs(UnmanagedType.BStr)] string FileName);
		/// <summary>
		/// Headings come back as variants, so the caller must check the runtime type before
		/// casting.
		/// </summary>
		[DispId(0x203), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Struct)] 
		public virtual extern object get_ColHeading([In] int Column, [In] int Depth);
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
		[DispId(540), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern HitRecord CalcHit();
		[DispId(0x222), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void AddRowEx([In, MarshalAs(UnmanagedType.Struct)] object Record);

        /// <summary>
        /// These property forms share their names with the GetNext and Get-Depth methods but use
        /// their own dispatch IDs, so one cannot replace the other.
        /// </summary>
        [TypeLibFunc((short)64), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(548)]
		public virtual extern int get_NextCol([In] int Column);
		[DispId(0x225), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc((short) 0x40)]
		public virtual extern int get_NextRow([In] int Row);
		[DispId(550), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc((short) 0x40)]
		public virtual extern int get_ColDepth([In] int Column);
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x227), TypeLibFunc((short) 0x40)]
		public virtual extern int get_RowDepth([In] int Row);
		[TypeLibFunc((short) 0x40), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x22f)]
		public virtual extern void _PropSheet();
		/// <summary>
		/// Both arguments are marshalled as IDispatch, so any object passed must expose a dispatch
		/// interface.
		/// </summary>
		[DispId(0x235), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void _DDRenderToCanvas([In, MarshalAs(UnmanagedType.IDispatch)] object pPrinter, [In, MarshalAs(UnmanagedType.IDispatch)] object pPages);
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x23c), TypeLibFunc((short) 0x40)]
		public virtual extern void PropSheet([In] int Options);
		[DispId(0x23f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void SetPreviewColumnWidth([In] int Column, [In] int Width);
		[DispId(0x240), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern int GetPreviewColumnWidth([In] int Column);
		[DispId(0x241), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern int GetPreviewColumnCount();

        [DispId(0x243), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string get_TextValue([In] int Row, [In] int Column);

		[DispId(0x244), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void EnsureVisible([In] int Row, [In] int Column);
		[DispId(0x245), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void ExpandRow([In] int RowIndex, [In] int FieldPosition, [In] bool Expand);
		[DispId(0x246), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void ExpandColumn([In] int ColumnIndex, [In] int FieldPosition, [In] bool Expand);
		[DispId(0x247), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern bool IsRowHeadingExpanded([In] int RowIndex, [In] int FieldPosition);
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x248)]
		public virtual extern bool IsColumnHeadingExpanded([In] int ColumnIndex, [In] int FieldPosition);
		[DispId(0x24c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern int GetMaxColDepth();
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x24d)]
		public virtual extern int GetMaxRowDepth();
		[DispId(0x259), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern bool IsColumnHasTotal([In] int ColumnIndex);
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
	}
}
