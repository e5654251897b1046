/*
 * Declares the early-bound COM contract for a grid control with row and column headings, covering
 * its fonts, layout, printing, data loading, export and per-cell queries by index. The interface
 * is ComImport and has no InterfaceType attribute, so it is treated as dual. Early-bound calls go
 * through vtable slots in the order the members are declared here, while late-bound callers use
 * each DispId. Fonts use separate get, let and set accessors that share one DispId. Other values
 * are plain properties or get_/set_ accessor pairs that take indexes.
 */
namespace DataDynamics.DynamiCube.Interop
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport means the runtime creates no implementation and forwards every call to the COM
    /// object found by this GUID, so the GUID must match the control's interface ID exactly. The
    /// TypeLibType value combines the dual flag (0x40) and the dispatchable flag (0x1000).
    /// </summary>
    [ComImport, Guid("6D63F742-3688-3000-9C0F-00A0C90F29FC"), TypeLibType((short) 0x1040)]
    public interface IDCube
    {
        /// <summary>
        /// Each font property spans three accessors with one DispId: get returns the font interface
        /// pointer, let assigns by value (propput), and set passes a reference for a by-reference
        /// assignment (propputref). TypeLibFunc 4 marks the accessor bindable.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [TypeLibFunc(4), DispId(0x2a)]
        stdole.StdFont get_HeadingsFont();
        [DispId(0x2a), TypeLibFunc(4)]
        void let_HeadingsFont([In, MarshalAs(UnmanagedType.Interface)] stdole.StdFont retval);
        [DispId(0x2a), TypeLibFunc(4)]
        void set_HeadingsFont([In, MarshalAs(UnmanagedType.Interface)] ref stdole.StdFont retval);
        [return: MarshalAs(UnmanagedType.Interface)]
        [TypeLibFunc(4), DispId(0x2b)]
        stdole.StdFont get_FieldFont();
        [TypeLibFunc(4), DispId(0x2b)]
        void let_FieldFont([In, MarshalAs(UnmanagedType.Interface)] stdole.StdFont retval);
        [TypeLibFunc(4), DispId(0x2b)]
        void set_FieldFont([In, MarshalAs(UnmanagedType.Interface)] ref stdole.StdFont retval);
        [return: MarshalAs(UnmanagedType.Interface)]
        [TypeLibFunc(4), DispId(0x31)]
        stdole.StdFont get_TotalsFont();
        [TypeLibFunc(4), DispId(0x31)]
        void let_TotalsFont([In, MarshalAs(UnmanagedType.Interface)] stdole.StdFont retval);
        [TypeLibFunc(4), DispId(0x31)]
        void set_TotalsFont([In, MarshalAs(UnmanagedType.Interface)] ref stdole.StdFont retval);
        /// <summary>
        /// DispId -512 is the standard OLE DISPID_FONT, so containers treat this as the control's
        /// stock Font property.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(-512), TypeLibFunc(4)]
        stdole.StdFont get_Font();
        [DispId(-512), TypeLibFunc(4)]
        void let_Font([In, MarshalAs(UnmanagedType.Interface)] stdole.StdFont retval);
        [DispId(-512), TypeLibFunc(4)]
        void set_Font([In, MarshalAs(UnmanagedType.Interface)] ref stdole.StdFont retval);
        /// <summary>
        /// TypeLibFunc 0x40 marks the member hidden, so type browsers do not list it, but it stays
        /// callable.
        /// </summary>
        [TypeLibFunc(0x40), DispId(0x1f4)]
        void PerformanceDlg();
        /// <summary>
        /// These walkers take and return plain int indexes. Their hidden get_ counterparts further
        /// down use different DispIds, so a late-bound call by one name never reaches the other.
        /// </summary>
        [DispId(0x212)]
        int GetNextCol([In] int Column);
        [DispId(0x20d)]
        int GetNextRow([In] int Row);
        [DispId(0x1f7)]
        int GetColDepth([In] int Column);
        [DispId(0x1f8)]
        int GetRowDepth([In] int Row);
        /// <summary>
        /// DispId -550 is the standard DISPID_REFRESH stock method.
        /// </summary>
        [DispId(-550)]
        void Refresh();
        [DispId(0x1fa)]
        void PrintPreview();
        /// <summary>
        /// The page numbers cross as 16-bit integers. In a COM interface a bool marshals by default
        /// as VARIANT_BOOL, both for the dialog flag and for the result.
        /// </summary>
        [DispId(0x1fb)]
        bool Print([In] bool DisplayPrintDialog, [In] short FromPage, [In] short ToPage);
        [DispId(0x1fc)]
        void RefreshData();
        [DispId(0x24a)]
        void RecalcData();
        [DispId(0x1fd)]
        int DataPosition([In] int Row, [In] int Column);
        /// <summary>
        /// Returns a double for the cell at the given row and column. get_IsNull takes the same
        /// pair, so callers can test a cell before reading its value.
        /// </summary>
        [DispId(0x1ff)]
        double gbrisaNexValue([In] int Row, [In] int Column);
        /// <summary>
        /// This is an indexed property in COM, surfaced as an accessor method because C# interfaces
        /// cannot declare named indexed properties.
        /// </summary>
        [DispId(0x24e)]
        bool get_IsNull([In] int Row, [In] int Column);

        /// <summary>
        /// Unlike the fonts above, only the set accessor of this group carries the bindable flag.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x252)]
        stdole.StdFont get_FilteredFieldFont();
        [DispId(0x252)]
        void let_FilteredFieldFont([In, MarshalAs(UnmanagedType.Interface)] stdole.StdFont retval);
        [TypeLibFunc(4), DispId(0x252)]
        void set_FilteredFieldFont([In, MarshalAs(UnmanagedType.Interface)] ref stdole.StdFont retval);

        [DispId(0x255)]
        [return: MarshalAs(UnmanagedType.Interface)]
        stdole.StdFont get_HeaderFont();
        [DispId(0x255)]
        void let_HeaderFont([In, MarshalAs(UnmanagedType.Interface)] stdole.StdFont retval);
        [TypeLibFunc(4), DispId(0x255)]
        void set_HeaderFont([In, MarshalAs(UnmanagedType.Interface)] ref stdole.StdFont retval);

        [DispId(0x258)]
        [return: MarshalAs(UnmanagedType.Interface)]
        stdole.StdFont get_FooterFont();
        [DispId(0x258)]
        void let_FooterFont([In, MarshalAs(UnmanagedType.Interface)] stdole.StdFont retval);
        [TypeLibFunc(4), DispId(0x258)]
        void set_FooterFont([In, MarshalAs(UnmanagedType.Interface)] ref stdole.StdFont retval);

        /// <summary>
        /// The file name is marshaled as a BSTR, and the SaveOptions enum crosses as its underlying
        /// integer.
        /// </summary>
        [DispId(0x201)]
        bool Save([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In] SaveOptions Options);
        [DispId(0x202)]
        bool Load([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        /// <summary>
        /// Struct marshaling makes the heading arrive as a VARIANT, unwrapped to whatever managed
        /// type it holds, so callers must test or cast the result.
        /// </summary>
        [DispId(0x203)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_ColHeading([In] int Column, [In] int Depth);
        [DispId(0x204)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_RowHeading([In] int Row, [In] int Depth);
        /// <summary>
        /// The record is passed as a VARIANT, so any managed value the marshaler can wrap in one is
        /// accepted on this side.
        /// </summary>
        [DispId(0x205)]
        void AddRow([In, MarshalAs(UnmanagedType.Struct)] object Record);
        /// <summary>
        /// DispId -552 is the standard DISPID_ABOUTBOX, the stock entry containers use to show the
        /// control's About box.
        /// </summary>
        [DispId(-552)]
        void About();
        /// <summary>
        /// Returns a COM interface pointer wrapped in a runtime callable wrapper of the HitRecord
        /// type.
        /// </summary>
        [DispId(0x21c)]
        [return: MarshalAs(UnmanagedType.Interface)]
        HitRecord CalcHit();
        [DispId(0x222)]
        void AddRowEx([In, MarshalAs(UnmanagedType.Struct)] object Record);
        [TypeLibFunc(0x40), DispId(0x224)]
        int get_NextCol([In] int Column);
        [TypeLibFunc(0x40), DispId(0x225)]
        int get_NextRow([In] int Row);
        [TypeLibFunc(0x40), DispId(0x226)]
        int get_ColDepth([In] int Column);
        [TypeLibFunc(0x40), DispId(0x227)]
        int get_RowDepth([In] int Row);
        [TypeLibFunc(0x40), DispId(0x22f)]
        void _PropSheet();
        /// <summary>
        /// Both arguments are marshaled as IDispatch pointers, so any managed object passed must be
        /// exposable through IDispatch.
        /// </summary>
        [DispId(0x235)]
        void _DDRenderToCanvas([In, MarshalAs(UnmanagedType.IDispatch)] object pPrinter, [In, MarshalAs(UnmanagedType.IDispatch)] object pPages);
        [TypeLibFunc(0x40), DispId(0x23c)]
        void PropSheet([In] int Options);
        [DispId(0x23f)]
        void SetPreviewColumnWidth([In] int Column, [In] int Width);
        [DispId(0x240)]
        int GetPreviewColumnWidth([In] int Column);
        [DispId(0x241)]
        int GetPreviewColumnCount();
        /// <summary>
        /// The BSTR returned by the control is copied into a managed string, and the marshaler
        /// frees the native buffer.
        /// </summary>
        [DispId(0x243)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_TextValue([In] int Row, [In] int Column);
        [DispId(0x244)]
        void EnsureVisible([In] int Row, [In] int Column);
        [DispId(0x245)]
        void ExpandRow([In] int RowIndex, [In] int FieldPosition, [In] bool Expand);
        [DispId(0x246)]
        void ExpandColumn([In] int ColumnIndex, [In] int FieldPosition, [In] bool Expand);
        [DispId(0x247)]
        bool IsRowHeadingExpanded([In] int RowIndex, [In] int FieldPosition);
        [DispId(0x248)]
        bool IsColumnHeadingExpanded([In] int ColumnIndex, [In] int FieldPosition);
        [DispId(0x24c)]
        int GetMaxColDepth();
        [DispId(0x24d)]
        int GetMaxRowDepth();
        [DispId(0x259)]
        bool IsColumnHasTotal([In] int ColumnIndex);
        [DispId(0x25a)]
        bool IsRowHasTotal([In] int RowIndex);
        /// <summary>
        /// The first three flags default to true. The last one is Optional without a default value,
        /// so C# supplies false. For example, ExportToExcel("out.xls") sends true, true, true,
        /// false.
        /// </summary>
        [DispId(0x24b)]
        void ExportToExcel([In, MarshalAs(UnmanagedType.BStr)] string FileName, [Optional, In, DefaultParameterValue(true)] bool includeTotals, [Optional, In, DefaultParameterValue(true)] bool exportFormattedNumbers, [Optional, In, DefaultParameterValue(true)] bool includeColors, [Optional, In] bool mergeSameRowsAndColumns);
        [DispId(0x25c)]
        void ExportToHTML([In, MarshalAs(UnmanagedType.BStr)] string FileName, [Optional, In, DefaultParameterValue(true)] bool includeTotals, [Optional, In, DefaultParameterValue(true)] bool exportFormattedNumbers, [Optional, In, DefaultParameterValue(true)] bool includeColors, [Optional, In] bool mergeSameRowsAndColumns);
        /// <summary>
        /// Returns the Field interface for the data field under the given column index, as a
        /// wrapped COM pointer.
        /// </summary>
        [DispId(0x25b)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Field GetDataFieldFromColumn([In] int ColumnIndex);

        /// <summary>
        /// Properties, with the DispIds the AxDCube wrapper gives them. Colours are OLE_COLOR
        /// values (uint). Where they stand among the methods in the vtable is not in these
        /// sources.
        /// </summary>
        [DispId(41)]
        string DataSource { get; set; }
        [DispId(3)]
        AlignmentConstants RowAlignment { get; set; }
        [DispId(4)]
        AlignmentConstants ColAlignment { get; set; }
        [DispId(5)]
        HeadingStyles RowStyle { get; set; }
        [DispId(6)]
        HeadingStyles ColStyle { get; set; }
        [DispId(7)]
        OutlineIconAlignment OutlineIconAlignment { get; set; }
        [DispId(8)]
        uint GridColor { get; set; }
        /// <summary>
        /// DispId -501 is the standard DISPID_BACKCOLOR stock property.
        /// </summary>
        [DispId(-501)]
        uint BackColor { get; set; }
        [DispId(44)]
        string DCConnect { get; set; }
        [DispId(45)]
        string DCDatabaseName { get; set; }
        /// <summary>
        /// This property has only a getter, so there is no put accessor to call. ColCount here and
        /// RowCount below give the extent that the row and column index methods work within.
        /// </summary>
        [DispId(46)]
        int ColCount { get; }
        [DispId(9)]
        CursorStyles CursorStyle { get; set; }
        [DispId(10)]
        uint FieldsBackColor { get; set; }
        [DispId(11)]
        uint FieldsForeColor { get; set; }
        [DispId(12)]
        uint HeadingsForeColor { get; set; }
        [DispId(13)]
        uint HeadingsBackColor { get; set; }
        [DispId(47)]
        int RowCount { get; }
        [DispId(48)]
        string DCRecordSource { get; set; }
        [DispId(14)]
        uint TotalsBackColor { get; set; }
        [DispId(15)]
        uint TotalsForeColor { get; set; }
        [DispId(50)]
        string Version { get; }
        [DispId(16)]
        GridStyles GridStyle { get; set; }
        /// <summary>
        /// DispId -513 is the standard DISPID_FORECOLOR stock property.
        /// </summary>
        [DispId(-513)]
        uint ForeColor { get; set; }
        [DispId(17)]
        bool AllowFiltering { get; set; }
        [DispId(1)]
        bool AllowUserPivotFields { get; set; }
        [DispId(18)]
        float LeftMargin { get; set; }
        [DispId(19)]
        float RightMargin { get; set; }
        [DispId(20)]
        float TopMargin { get; set; }
        [DispId(21)]
        float BottomMargin { get; set; }
        [DispId(22)]
        float HeaderMargin { get; set; }
        [DispId(23)]
        float FooterMargin { get; set; }
        [DispId(51)]
        string FooterCaption { get; set; }
        [DispId(52)]
        string HeaderCaption { get; set; }
        [DispId(24)]
        Justification HeaderJustification { get; set; }
        [DispId(25)]
        Justification FooterJustification { get; set; }
        [DispId(26)]
        short ColPageBreak { get; set; }
        [DispId(27)]
        short RowPageBreak { get; set; }
        [DispId(28)]
        bool ColHeadingsOnEveryPage { get; set; }
        [DispId(29)]
        bool RowHeadingsOnEveryPage { get; set; }
        /// <summary>
        /// An object-typed property in a COM interface marshals as a VARIANT by default, so the
        /// value may hold any type a VARIANT can carry.
        /// </summary>
        [DispId(53)]
        object DCOptions { get; set; }
        [DispId(54)]
        bool AutoDataRefresh { get; set; }
        [DispId(6787)]
        bool PageFieldsWrap { get; set; }
        [DispId(606)]
        bool IncludeColorsInPrintout { get; set; }
        [DispId(30)]
        float PrinterColumnSpacing { get; set; }
        [DispId(32)]
        DCConnectTypes DCConnectType { get; set; }
        [DispId(2)]
        int DCQueryTimeOut { get; set; }
        [DispId(58)]
        string SQLYearPart { get; set; }
        [DispId(59)]
        string SQLQuarterPart { get; set; }
        [DispId(60)]
        string SQLMonthPart { get; set; }
        [DispId(61)]
        string SQLWeekPart { get; set; }
        /// <summary>
        /// DispId -504 is the standard DISPID_BORDERSTYLE stock property.
        /// </summary>
        [DispId(-504)]
        BorderStyleConstants BorderStyle { get; set; }
        /// <summary>
        /// These four values bound the selection by start and end column and row.
        /// </summary>
        [DispId(62)]
        int SelStartCol { get; set; }
        [DispId(63)]
        int SelStartRow { get; set; }
        [DispId(64)]
        int SelEndCol { get; set; }
        [DispId(65)]
        int SelEndRow { get; set; }
        [DispId(33)]
        bool AllowSplitters { get; set; }
        [DispId(34)]
        bool QueryByPass { get; set; }
        [DispId(66)]
        string DataPath { get; set; }
        [DispId(40)]
        string DataNotAvailableCaption { get; set; }
        /// <summary>
        /// These collections are get-only, so callers change fields through the returned Fields
        /// objects rather than by assigning a new collection.
        /// </summary>
        [DispId(200)]
        Fields Fields { get; }
        [DispId(201)]
        Fields RowFields { get; }
        [DispId(202)]
        Fields ColFields { get; }
        [DispId(203)]
        Fields DataFields { get; }
        [DispId(205)]
        Fields HiddenFields { get; }
        [DispId(531)]
        Fields PageFields { get; }
        [DispId(534)]
        bool PageFieldsVisible { get; set; }
        [DispId(547)]
        PrtOrientation PrinterOrientation { get; set; }
        [DispId(591)]
        uint CubeBackColor { get; set; }
        [DispId(592)]
        uint FilteredFieldBackColor { get; set; }
        [DispId(593)]
        uint FilteredFieldForeColor { get; set; }
        [DispId(595)]
        uint HeaderBackColor { get; set; }
        [DispId(596)]
        uint HeaderForeColor { get; set; }
        [DispId(598)]
        uint FooterBackColor { get; set; }
        [DispId(599)]
        uint FooterForeColor { get; set; }
        [DispId(605)]
        int LoadProgressNotifyDelay { get; set; }
        [DispId(554)]
        bool PrintRowFieldNames { get; set; }
        [DispId(555)]
        bool PrintColFieldNames { get; set; }
        [DispId(557)]
        short DriverPrompt { get; set; }
        [DispId(571)]
        string Password { get; set; }
        /// <summary>
        /// DispId -521 is the standard DISPID_MOUSEPOINTER stock property.
        /// </summary>
        [DispId(-521)]
        MousePointerConstants MousePointer { get; set; }
        [DispId(574)]
        bool PrinterSizeToFit { get; set; }
        [DispId(611)]
        string PrinterJobName { get; set; }
        /// <summary>
        /// Width of a column of the grid, an indexed property read and set through these two
        /// accessors.
        /// </summary>
        float get_ColWidth([In] int Column);
        /// <summary>
        /// Following the COM propput convention, the new value comes last, after the column index,
        /// and crosses as a 32-bit float.
        /// </summary>
        void set_ColWidth([In] int Column, [In] float retval);
    }
}
