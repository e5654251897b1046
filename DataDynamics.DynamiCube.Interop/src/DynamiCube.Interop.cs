/*
 * Declares the managed view of a COM component's type library: enums for values passed across COM,
 * a dispatch-only event interface with one delegate per event, and dual interfaces for an item, a
 * field and two collections. None of the interfaces or delegates has a body; the runtime forwards
 * each call to the COM object. For IDCubeEvents it goes by DispId through IDispatch, and for the
 * dual interfaces by vtable slot. The collections return Field and DataItem objects, and IField
 * exposes its own DataItems, so access runs from a fields collection to a field and on to its data
 * items. Enum numbers cross COM as plain integers and must match the component's.
 */
using System;
using System.Collections;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Collections.Generic;
using stdole;

namespace DataDynamics.DynamiCube.Interop
{
    /// <summary>
    /// The Guid ties this enum to its type-library entry; C# still lets any integer be cast to
    /// SortType, and such a value would be passed across COM unchanged.
    /// </summary>
    [Guid("F31532D7-0E58-4CB3-AFC6-2F3795BEF4EB")]
    public enum SortType
    {
        DDSTAscending = 0,
        DDSTDescending = 1,
    }

    /// <summary>
    /// TypeLibType 4096 is FDispatchable without FDual, so this is a pure dispinterface: every call
    /// goes through IDispatch::Invoke and is matched by DispId, not by the order members are
    /// declared in.
    /// </summary>
    [Guid("6D63F743-3688-3000-9C0F-00A0C90F29FC")]
    [ComImport]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(4096)]
    public interface IDCubeEvents
    {
        [DispId(1)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SelChange();

        [DispId(200)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void KeyPress([In][MarshalAs(UnmanagedType.Interface)] ReturnInteger KeyAscii);

        [DispId(201)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void KeyDown([In][MarshalAs(UnmanagedType.Interface)] ReturnInteger KeyCode, [In] short Shift);

        [DispId(202)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void KeyUp([In][MarshalAs(UnmanagedType.Interface)] ReturnInteger KeyCode, [In] short Shift);

        /// <summary>
        /// DispIds -600, -601 and -605 to -607 are the standard OLE stock-event ids for click,
        /// double click and the three mouse events, and -608 below is the stock error-event id.
        /// </summary>
        [DispId(-600)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Click();

        [DispId(-601)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void DblClick();

        /// <summary>
        /// X and Y carry the stdole pixel-position aliases, so they are pixel coordinates, while
        /// Button and Shift are 16-bit values.
        /// </summary>
        [DispId(-605)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void MouseDown(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

        [DispId(-606)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void MouseMove(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

        [DispId(-607)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void MouseUp(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

        [DispId(2)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void FetchAttributes([In][MarshalAs(UnmanagedType.Interface)] Attrib cellAttrib);

        /// <summary>
        /// CancelDisplay is marshaled in and out, so whatever state the handler leaves in it
        /// travels back to the caller; Description arrives as an interface rather than as a plain
        /// string.
        /// </summary>
        [DispId(-608)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Error([In] short Number, [In][MarshalAs(UnmanagedType.Interface)] ReturnString Description, [In] int Scode, [In][MarshalAs(UnmanagedType.BStr)] string Source, [In][MarshalAs(UnmanagedType.BStr)] string HelpFile, [In] int HelpContext, [In][Out][MarshalAs(UnmanagedType.Interface)] ReturnBool CancelDisplay);

        [DispId(4)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void QueryCompleted();

        [DispId(5)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Pivot();

        [DispId(6)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Filter();

        [DispId(7)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void LoadCompleted();

        [DispId(8)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void FetchData();

        [DispId(9)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Expand(bool isExpanding, bool isRow);

        /// <summary>
        /// cancelLoad is [In][Out], so its state after the handler runs is returned to the caller;
        /// recordIndex is a 32-bit integer.
        /// </summary>
        [DispId(10)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void LoadProgress([In] int recordIndex, [In][Out][MarshalAs(UnmanagedType.Interface)] ReturnBool cancelLoad);

        [DispId(564)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void InvalidFilter();

        /// <summary>
        /// sql is a ref BSTR marked in and out: a handler that assigns a new string changes the
        /// text handed back to the caller, and one that leaves it alone returns the original text.
        /// </summary>
        [DispId(566)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void BeforeQuery([In][Out][MarshalAs(UnmanagedType.BStr)] ref string sql);
    }

    /// <summary>
    /// Each delegate below copies the parameter list and marshaling attributes of the IDCubeEvents
    /// method with the same name, so a handler written for one receives that method's arguments
    /// unchanged; ComVisible(false) keeps the delegates out of exported COM type information.
    /// </summary>
    [ComVisible(false)]
    public delegate void IDCubeEvents_SelChangeEventHandler();

    [ComVisible(false)]
    public delegate void IDCubeEvents_KeyPressEventHandler([In][MarshalAs(UnmanagedType.Interface)] ReturnInteger KeyAscii);

    [ComVisible(false)]
    public delegate void IDCubeEvents_KeyDownEventHandler([In][MarshalAs(UnmanagedType.Interface)] ReturnInteger KeyCode, [In] short Shift);

    [ComVisible(false)]
    public delegate void IDCubeEvents_KeyUpEventHandler([In][MarshalAs(UnmanagedType.Interface)] ReturnInteger KeyCode, [In] short Shift);

    [ComVisible(false)]
    public delegate void IDCubeEvents_ClickEventHandler();

    [ComVisible(false)]
    public delegate void IDCubeEvents_DblClickEventHandler();

    [ComVisible(false)]
    public delegate void IDCubeEvents_MouseDownEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

    [ComVisible(false)]
    public delegate void IDCubeEvents_MouseMoveEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

    [ComVisible(false)]
    public delegate void IDCubeEvents_MouseUpEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

    [ComVisible(false)]
    public delegate void IDCubeEvents_FetchAttributesEventHandler([In][MarshalAs(UnmanagedType.Interface)] Attrib cellAttrib);

    [ComVisible(false)]
    public delegate void IDCubeEvents_ErrorEventHandler([In] short Number, [In][MarshalAs(UnmanagedType.Interface)] ReturnString Description, [In] int Scode, [In][MarshalAs(UnmanagedType.BStr)] string Source, [In][MarshalAs(UnmanagedType.BStr)] string HelpFile, [In] int HelpContext, [In][Out][MarshalAs(UnmanagedType.Interface)] ReturnBool CancelDisplay);

    [ComVisible(false)]
    public delegate void IDCubeEvents_QueryCompletedEventHandler();

    [ComVisible(false)]
    public delegate void IDCubeEvents_PivotEventHandler();

    [ComVisible(false)]
    public delegate void IDCubeEvents_FilterEventHandler();

    [ComVisible(false)]
    public delegate void IDCubeEvents_LoadCompletedEventHandler();

    [ComVisible(false)]
    public delegate void IDCubeEvents_FetchDataEventHandler();

    [ComVisible(false)]
    public delegate void IDCubeEvents_ExpandEventHandler(bool isExpanding, bool isRow);

    [ComVisible(false)]
    public delegate void IDCubeEvents_LoadProgressEventHandler([In] int recordIndex, [In][Out][MarshalAs(UnmanagedType.Interface)] ReturnBool cancelLoad);

    [ComVisible(false)]
    public delegate void IDCubeEvents_InvalidFilterEventHandler();

    /// <summary>
    /// Because sql is ref here as well, an assignment inside the handler flows back through the
    /// reference to whoever invoked the delegate.
    /// </summary>
    [ComVisible(false)]
    public delegate void IDCubeEvents_BeforeQueryEventHandler([In][Out][MarshalAs(UnmanagedType.BStr)] ref string sql);

    /// <summary>
    /// TypeLibType 4160 is FDispatchable plus FDual, so calls use the vtable and declaration order
    /// fixes the slot each member occupies; reordering or inserting members would send calls to the
    /// wrong slots. DefaultMember("Caption") makes Caption the member late-bound callers get when
    /// they name none.
    /// </summary>
    [Guid("6D63F73E-3688-3000-9C0F-00A0C90F29FC")]
    [ComImport]
    [DefaultMember("Caption")]
    [TypeLibType(4160)]
    public interface IDataItem
    {
        /// <summary>
        /// get_, let_ and set_ share DispId 6002 because COM gives the read, value-put and
        /// reference-put accessors of one property a single id; let_ passes the picture by value,
        /// set_ passes it by reference.
        /// </summary>
        [DispId(6002)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        StdPicture get_Picture();

        [DispId(6002)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void let_Picture([In][MarshalAs(UnmanagedType.Interface)] StdPicture retval);

        [DispId(6002)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_Picture([In][MarshalAs(UnmanagedType.Interface)] ref StdPicture retval);

        string Name { get; }
        string Caption { get; set; }
        bool Visible { get; set; }
    }

    /// <summary>
    /// Values 0 to 4 are the orientations; the four ddCube names are aliases for the first four DC
    /// values and DCPage has none. Since two names share each of those values, Enum.ToString may
    /// yield either name, so compare values rather than strings.
    /// </summary>
    public enum OrientationConstants
    {
        DCHidden = 0,
        DCColumn = 1,
        DCRow = 2,
        DCData = 3,
        DCPage = 4,
        ddCubeDetailField = DCHidden,
        ddCubeColumnField = DCColumn,
        ddCubeRowField = DCRow,
        ddCubeDataField = DCData,
    }

    /// <summary>
    /// DCRankNone is 0, so a default-initialized RankStyle means no ranking.
    /// </summary>
    public enum RankStyle
    {
        DCRankNone = 0,
        DCRankAsc = 1,
        DCRankDesc = 2,
    }

    /// <summary>
    /// Also dual (4160), so the same vtable-order rule holds here.
    /// </summary>
    [Guid("6D63F740-3688-3000-9C0F-00A0C90F29FC")]
    [ComImport]
    [TypeLibType(4160)]
    public interface IField
    {
        /// <summary>
        /// GroupFooterExpression is a property indexed by VarName: the getter takes the key, and
        /// the setter takes the same key followed by the expression to store, both under DispId
        /// 6101.
        /// </summary>
        [DispId(6101)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_GroupFooterExpression([In][MarshalAs(UnmanagedType.BStr)] string VarName);

        [DispId(6101)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_GroupFooterExpression([In][MarshalAs(UnmanagedType.BStr)] string VarName, [In][MarshalAs(UnmanagedType.BStr)] string expr);

        /// <summary>
        /// Same get, let and set triple as IDataItem's picture, under DispId 6010.
        /// </summary>
        [DispId(6010)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        StdPicture get_GroupFooterPicture();

        [DispId(6010)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void let_GroupFooterPicture([In][MarshalAs(UnmanagedType.Interface)] StdPicture retval);

        [DispId(6010)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_GroupFooterPicture([In][MarshalAs(UnmanagedType.Interface)] ref StdPicture retval);

        [DispId(5002)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ShowDetail([In] bool val);

        /// <summary>
        /// TypeLibFunc 64 is FHidden, which only hides Clone and CopyTo from type-library browsers;
        /// both can still be called. CopyTo takes the target Field as its argument, while Clone
        /// returns one.
        /// </summary>
        [DispId(5003)]
        [TypeLibFunc((short)64)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Field Clone();

        [DispId(5004)]
        [TypeLibFunc((short)64)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void CopyTo([In][MarshalAs(UnmanagedType.Interface)] Field newField);

        /// <summary>
        /// Properties the program reads and sets. Their DispIds are not in these sources, so they
        /// are bound through the vtable only (the same holds for IDataItem's).
        /// </summary>
        string Name { get; }
        string VarName { get; }
        string Caption { get; set; }
        short Position { get; set; }
        /// <summary>
        /// Setting an alias such as ddCubeRowField sends the same number as DCRow.
        /// </summary>
        OrientationConstants Orientation { get; set; }
        bool Visible { get; set; }
        int Width { get; set; }
        string NumberFormat { get; set; }
        short DataType { get; set; }
        DisplayTypes DisplayAs { get; set; }
        short RankOn { get; set; }
        RankStyle RankStyle { get; set; }
        bool GroupFooterVisible { get; set; }
        DataItems DataItems { get; }
    }

    /// <summary>
    /// DefaultMember("Item") together with DispId 0 on Item makes Item the collection's default
    /// value, so late-bound callers can index the collection directly.
    /// </summary>
    [Guid("6D63F741-3688-3000-9C0F-00A0C90F29FC")]
    [ComImport]
    [TypeLibType(4160)]
    [DefaultMember("Item")]
    public interface IFields : IEnumerable
    {
        /// <summary>
        /// Count returns a short, so this member cannot report more than 32767 fields.
        /// </summary>
        [DispId(1)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        short Count();

        /// <summary>
        /// DispId -4 is the standard new-enumerator id. The custom marshaler wraps the returned
        /// IEnumVARIANT as an IEnumerator so foreach works, and new replaces
        /// IEnumerable.GetEnumerator with this COM-backed version.
        /// </summary>
        [TypeLibFunc((short)64)]
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();

        [DispId(3)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Delete([In][MarshalAs(UnmanagedType.BStr)] string Name);

        /// <summary>
        /// Index is marshaled as a VARIANT, so it can carry a number or a string; how either is
        /// resolved is left to the COM object.
        /// </summary>
        [DispId(0)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Field Item([In][MarshalAs(UnmanagedType.Struct)] object Index);

        /// <summary>
        /// Add takes the source name, the Name for the field and its orientation, and returns a
        /// Field.
        /// </summary>
        [DispId(4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Field Add([In][MarshalAs(UnmanagedType.BStr)] string sourceName, [In][MarshalAs(UnmanagedType.BStr)] string Name, [In] OrientationConstants location);

        [DispId(5)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void DeleteAll();

        /// <summary>
        /// Looks a field up by VarName, where Item takes a VARIANT index and ItemByPosition below
        /// takes a 16-bit Position.
        /// </summary>
        [DispId(6)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Field ItemByVarName([In][MarshalAs(UnmanagedType.BStr)] string VarName);

        /// <summary>
        /// DeleteAt is hidden and takes a 16-bit index, unlike Delete above, which takes a name.
        /// </summary>
        [DispId(558)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        void DeleteAt([In] short Index);

        [DispId(585)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Field ItemByPosition([In] short Position);
    }

    /// <summary>
    /// Dual and enumerable like IFields, so the vtable-order and enumerator notes above apply here
    /// too.
    /// </summary>
    [Guid("6D63F73F-3688-3000-9C0F-00A0C90F29FC")]
    [TypeLibType(4160)]
    [ComImport]
    [DefaultMember("Item")]
    public interface IDataItems : IEnumerable
    {
        [DispId(-4)]
        [TypeLibFunc((short)64)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();

        [DispId(0)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DataItem Item([In][MarshalAs(UnmanagedType.Struct)] object Index);

        /// <summary>
        /// Two counts exist: the hidden _Count under DispId 1 returns a short, while Count under
        /// DispId 568 returns an int and so is not limited to 32767.
        /// </summary>
        [DispId(1)]
        [TypeLibFunc((short)64)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        short _Count();

        [DispId(2)]
        [TypeLibFunc((short)64)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Append([In][MarshalAs(UnmanagedType.IDispatch)] object @object);

        [DispId(3)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Delete([In][MarshalAs(UnmanagedType.BStr)] string Name);

        /// <summary>
        /// Hidden from browsers; takes the target DataItems collection as its argument.
        /// </summary>
        [DispId(560)]
        [TypeLibFunc((short)64)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void CopyTo([In][MarshalAs(UnmanagedType.Interface)] DataItems pTarget);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(568)]
        int Count();
    }

    /// <summary>
    /// DDPODefault is 0, so an uninitialized PrtOrientation holds DDPODefault.
    /// </summary>
    public enum PrtOrientation
    {
        DDPODefault = 0,
        DDPOPortrait = 1,
        DDPOLandscape = 2,
    }

    public enum Justification
    {
        DCLeft = 0,
        DCCenter = 1,
        DCRight = 2,
    }

    /// <summary>
    /// Values run from 0 to 14 without gaps and cross COM as integers, so existing numbers must
    /// keep their values.
    /// </summary>
    public enum MousePointerConstants
    {
        dmDefault = 0,
        dmArrow = 1,
        dmCrossHair = 2,
        dmIBeam = 3,
        dmIcon = 4,
        dmSize = 5,
        dmSizeNESW = 6,
        dmSizeNS = 7,
        dmSizeNWSE = 8,
        dmSizeWE = 9,
        dmUpArrow = 10,
        dmHourglass = 11,
        dmNoDrop = 12,
        dmHand = 13,
        dmSizeAll = 14,
    }

    public enum OutlineIconAlignment
    {
        DCPHide = 0,
        DCPLeftTop = 1,
        DCPLeftCenter = 2,
        DCPRight = 3,
    }

    /// <summary>
    /// TypeLibVar 64 hides SODontSaveDataItems from type-library browsers; code can still use it.
    /// </summary>
    public enum SaveOptions
    {
        SOLayout = 0,
        SOLayoutWithData = 1,
        SOCompressedLayout = 2,
        SOCompressedLayoutWithData = 3,
        [TypeLibVar((short)64)]
        SODontSaveDataItems = 4,
    }
}
