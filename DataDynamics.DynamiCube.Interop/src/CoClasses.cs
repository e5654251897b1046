using System;
using System.Runtime.InteropServices;

namespace DataDynamics.DynamiCube.Interop
{
    /// <summary>
    /// Coclass interfaces: each carries the GUID of its default interface and names the class that
    /// creates it, so "New Field" or a cast to Field reaches the control's own object.
    /// DCube leaves out the event interface, which DCubeClass can't implement in C#; the control's
    /// events reach managed code through the AxDCube wrapper's sink instead.
    /// </summary>
    [ComImport, Guid("6D63F742-3688-3000-9C0F-00A0C90F29FC"), CoClass(typeof(DCubeClass))]
    public interface DCube : IDCube
    {
    }

    [ComImport, Guid("6D63F740-3688-3000-9C0F-00A0C90F29FC"), CoClass(typeof(FieldClass))]
    public interface Field : IField
    {
    }

    [ComImport, Guid("6D63F741-3688-3000-9C0F-00A0C90F29FC"), CoClass(typeof(FieldsClass))]
    public interface Fields : IFields
    {
    }

    [ComImport, Guid("6D63F73E-3688-3000-9C0F-00A0C90F29FC"), CoClass(typeof(DataItemClass))]
    public interface DataItem : IDataItem
    {
    }

    [ComImport, Guid("6D63F73F-3688-3000-9C0F-00A0C90F29FC"), CoClass(typeof(DataItemsClass))]
    public interface DataItems : IDataItems
    {
    }

    /// <summary>
    /// What CalcHit reports about the last mouse position: the field under it, the row and
    /// column, and the area of the control (row headings, column headings, data ...). The type
    /// library's identifiers for this and the objects below are not in these sources, so they are
    /// declared as plain dispatch interfaces.
    /// </summary>
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface HitRecord
    {
        Field Field { get; }
        int Row { get; }
        int Column { get; }
        int Area { get; }
    }

    /// <summary>
    /// By-reference arguments of the control's events (KeyAscii, KeyCode, Description,
    /// CancelDisplay, cancelLoad) and the cell attributes of FetchAttributes.
    /// </summary>
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ReturnInteger
    {
    }

    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ReturnBool
    {
    }

    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ReturnString
    {
    }

    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface Attrib
    {
    }

    /// <summary>
    /// Subscription interface of IDCubeEvents, served by IDCubeEvents_EventProvider. Its members
    /// are the add_/remove_ pairs the provider implements, one per event.
    /// </summary>
    [ComVisible(false), TypeLibType((short)16)]
    [ComEventInterface(typeof(IDCubeEvents), typeof(IDCubeEvents_EventProvider))]
    public interface IDCubeEvents_Event
    {
        void add_SelChange(IDCubeEvents_SelChangeEventHandler handler);
        void remove_SelChange(IDCubeEvents_SelChangeEventHandler handler);
        void add_KeyPress(IDCubeEvents_KeyPressEventHandler handler);
        void remove_KeyPress(IDCubeEvents_KeyPressEventHandler handler);
        void add_KeyDown(IDCubeEvents_KeyDownEventHandler handler);
        void remove_KeyDown(IDCubeEvents_KeyDownEventHandler handler);
        void add_KeyUp(IDCubeEvents_KeyUpEventHandler handler);
        void remove_KeyUp(IDCubeEvents_KeyUpEventHandler handler);
        void add_Click(IDCubeEvents_ClickEventHandler handler);
        void remove_Click(IDCubeEvents_ClickEventHandler handler);
        void add_DblClick(IDCubeEvents_DblClickEventHandler handler);
        void remove_DblClick(IDCubeEvents_DblClickEventHandler handler);
        void add_MouseDown(IDCubeEvents_MouseDownEventHandler handler);
        void remove_MouseDown(IDCubeEvents_MouseDownEventHandler handler);
        void add_MouseMove(IDCubeEvents_MouseMoveEventHandler handler);
        void remove_MouseMove(IDCubeEvents_MouseMoveEventHandler handler);
        void add_MouseUp(IDCubeEvents_MouseUpEventHandler handler);
        void remove_MouseUp(IDCubeEvents_MouseUpEventHandler handler);
        void add_FetchAttributes(IDCubeEvents_FetchAttributesEventHandler handler);
        void remove_FetchAttributes(IDCubeEvents_FetchAttributesEventHandler handler);
        void add_Error(IDCubeEvents_ErrorEventHandler handler);
        void remove_Error(IDCubeEvents_ErrorEventHandler handler);
        void add_QueryCompleted(IDCubeEvents_QueryCompletedEventHandler handler);
        void remove_QueryCompleted(IDCubeEvents_QueryCompletedEventHandler handler);
        void add_Pivot(IDCubeEvents_PivotEventHandler handler);
        void remove_Pivot(IDCubeEvents_PivotEventHandler handler);
        void add_Filter(IDCubeEvents_FilterEventHandler handler);
        void remove_Filter(IDCubeEvents_FilterEventHandler handler);
        void add_LoadCompleted(IDCubeEvents_LoadCompletedEventHandler handler);
        void remove_LoadCompleted(IDCubeEvents_LoadCompletedEventHandler handler);
        void add_FetchData(IDCubeEvents_FetchDataEventHandler handler);
        void remove_FetchData(IDCubeEvents_FetchDataEventHandler handler);
        void add_Expand(IDCubeEvents_ExpandEventHandler handler);
        void remove_Expand(IDCubeEvents_ExpandEventHandler handler);
        void add_LoadProgress(IDCubeEvents_LoadProgressEventHandler handler);
        void remove_LoadProgress(IDCubeEvents_LoadProgressEventHandler handler);
        void add_InvalidFilter(IDCubeEvents_InvalidFilterEventHandler handler);
        void remove_InvalidFilter(IDCubeEvents_InvalidFilterEventHandler handler);
        void add_BeforeQuery(IDCubeEvents_BeforeQueryEventHandler handler);
        void remove_BeforeQuery(IDCubeEvents_BeforeQueryEventHandler handler);
    }
}
