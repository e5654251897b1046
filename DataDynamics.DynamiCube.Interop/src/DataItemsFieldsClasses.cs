/*
 * Declares .NET wrappers for objects of an external COM component: a collection of data items, a
 * single field, a collection of fields, a hidden IUnknown-based private interface, and the enums
 * their members pass. No member has a body. Each is an extern call that the runtime forwards to
 * the underlying COM object, so all behaviour lives on the COM side. Strings cross the boundary as
 * BSTRs, objects cross as COM interfaces or IDispatch, and index arguments cross as VARIANTs. A
 * Fields collection hands out Field objects, and each Field exposes its own DataItems collection.
 */
using System;
using System.Collections;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DataDynamics.DynamiCube.Interop
{
    /// <summary>
    /// Creating an instance activates the COM class named by the Guid. With ClassInterfaceType.None
    /// no class interface is generated, so callers reach the object through the interfaces it
    /// implements. DefaultMember lets languages that honour it, such as Visual Basic, call Item
    /// without naming it.
    /// </summary>
    [Guid("4B7CC041-DB80-3001-AAB6-00C04FA372BC"), ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [DefaultMember("Item")]
    public class DataItemsClass : IDataItems, DataItems, IEnumerable
    {
        /// <summary>
        /// DispId -4 is the standard COM new-enumerator id. The custom marshaler wraps the returned
        /// COM enumerator as an IEnumerator, which is what lets foreach walk this collection from
        /// .NET.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(64), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public extern virtual IEnumerator GetEnumerator();
        
        /// <summary>
        /// DispId 0 marks the COM default value member, matching the DefaultMember attribute above.
        /// Index travels as a VARIANT, so the object's runtime type decides what the COM side
        /// receives.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public extern virtual DataItem Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
        
        /// <summary>
        /// _Count returns a short under DispId 1, while Count further down returns an int under
        /// DispId 568. They are separate COM members with different result widths.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(64), DispId(1)]
        public extern virtual short _Count();
        
        /// <summary>
        /// The argument is marshaled as IDispatch, so it must be an object COM can expose through
        /// that interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(64), DispId(2)]
        public extern virtual void Append([In, MarshalAs(UnmanagedType.IDispatch)] object @object);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        public extern virtual void Delete([In, MarshalAs(UnmanagedType.BStr)] string Name);
        
        /// <summary>
        /// The target is typed as the DataItems interface, so any COM object implementing it can
        /// receive the copy.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(64), DispId(0x230)]
        public extern virtual void CopyTo([In, MarshalAs(UnmanagedType.Interface)] DataItems pTarget);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(568)]
        public extern virtual int Count();
    }

    /// <summary>
    /// Members have implicit values starting at zero, and those integers are what crosses COM, so
    /// reordering them changes what the component receives. ddCubeWithoutCalculation is an alias
    /// equal to DCDTNormal, value 0.
    /// </summary>
    public enum DisplayTypes
    {
        DCDTNormal,
        DCDTPercentRow,
        DCDTPercentCol,
        DCDTTotal,
        ddCubeWithoutCalculation = DCDTNormal
    }

    /// <summary>
    /// Activated the same way as DataItemsClass: the Guid selects the COM class and every member
    /// forwards to it.
    /// </summary>
    [Guid("4B7CC040-DB80-3001-AAB6-00C04FA372BC"), ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    public class FieldClass : IField, Field
    {
        /// <summary>
        /// This is an indexed property getter, where VarName selects which expression is read. The
        /// getter and setter share one DispId, which is how COM pairs the two accessors of a
        /// property.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName, DispId(0x17d5)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public extern virtual string get_GroupFooterExpression([In, MarshalAs(UnmanagedType.BStr)] string VarName);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName, DispId(0x17d5)]
        public extern virtual void set_GroupFooterExpression([In, MarshalAs(UnmanagedType.BStr)] string VarName, [In, MarshalAs(UnmanagedType.BStr)] string expr);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName, DispId(0x177a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public extern virtual stdole.StdPicture get_GroupFooterPicture();
        
        /// <summary>
        /// let_ and set_ share a DispId. let_ passes the picture by value, while set_ passes it by
        /// reference, matching COM's put and put-by-reference property forms.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName, DispId(0x177a)]
        public extern virtual void let_GroupFooterPicture([In, MarshalAs(UnmanagedType.Interface)] stdole.StdPicture retval);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName, DispId(0x177a)]
        public extern virtual void set_GroupFooterPicture([In, MarshalAs(UnmanagedType.Interface)] ref stdole.StdPicture retval);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x138a)]
        public extern virtual void ShowDetail([In] bool val);
        
        /// <summary>
        /// Clone returns a new Field, whereas CopyTo writes into an existing Field that the caller
        /// supplies.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x138b), TypeLibFunc(64)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public extern virtual Field Clone();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x138c), TypeLibFunc(64)]
        public extern virtual void CopyTo([In, MarshalAs(UnmanagedType.Interface)] Field newField);

        /// <summary>
        /// Name and VarName expose only getters, so they cannot be assigned through this wrapper.
        /// </summary>
        public extern virtual string Name { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        public extern virtual string VarName { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        public extern virtual string Caption { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        /// <summary>
        /// Position is a short, so any value passed in must fit the 16-bit signed range.
        /// </summary>
        public extern virtual short Position { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        public extern virtual OrientationConstants Orientation { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        public extern virtual bool Visible { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        public extern virtual int Width { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        public extern virtual string NumberFormat { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        public extern virtual short DataType { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        /// <summary>
        /// DisplayAs carries a DisplayTypes value across COM as its underlying integer.
        /// </summary>
        public extern virtual DisplayTypes DisplayAs { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        public extern virtual short RankOn { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        public extern virtual RankStyle RankStyle { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        public extern virtual bool GroupFooterVisible { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        /// <summary>
        /// Read-only link from this field to its own DataItems collection.
        /// </summary>
        public extern virtual DataItems DataItems { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
    }

    /// <summary>
    /// Activated like the other classes. A Field can be fetched by a VARIANT index through Item, by
    /// VarName, or by Position.
    /// </summary>
    [Guid("4B7CC03F-DB80-3001-AAB6-00C04FA372BC"), ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [DefaultMember("Item")]
    public class FieldsClass : IFields, Fields, IEnumerable
    {
        /// <summary>
        /// Unlike DataItemsClass, the count here sits under DispId 1 and returns a short.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1)]
        public extern virtual short Count();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(64), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public extern virtual IEnumerator GetEnumerator();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        public extern virtual void Delete([In, MarshalAs(UnmanagedType.BStr)] string Name);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public extern virtual Field Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
        
        /// <summary>
        /// Returns the created Field, so the caller can configure it without a separate lookup.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(4)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public extern virtual Field Add([In, MarshalAs(UnmanagedType.BStr)] string sourceName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] OrientationConstants location);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(5)]
        public extern virtual void DeleteAll();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(6)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public extern virtual Field ItemByVarName([In, MarshalAs(UnmanagedType.BStr)] string VarName);
        
        /// <summary>
        /// DeleteAt and ItemByPosition take short arguments, so positions outside the 16-bit signed
        /// range cannot be expressed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(64), DispId(0x22e)]
        public extern virtual void DeleteAt([In] short Index);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x249)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public extern virtual Field ItemByPosition([In] short Position);
    }

    /// <summary>
    /// Implicit values 0 to 3 in declaration order are what COM receives, so the order must be
    /// kept.
    /// </summary>
    public enum GridStyles
    {
        DCGridNone,
        DCGridFlat,
        DCGridRaised,
        DCGridSunken
    }

    /// <summary>
    /// Values are explicit, so their order in the source does not change what crosses COM.
    /// DCFInvalid is -1 and sits apart from the non-negative kinds.
    /// </summary>
    public enum GroupFooterTypes
    {
        [TypeLibVar(0x40)]
        DCFInvalid = -1,
        DCFNone = 0,
        DCFSum = 1,
        DCFAverage = 2,
        DCFCount = 3,
        DCFCalculated = 4,
        DCFMin = 5,
        DCFMax = 6
    }

    /// <summary>
    /// Implicit values 0 to 4 follow declaration order.
    /// </summary>
    public enum HeadingStyles
    {
        DCFlat,
        DCRaisedLight,
        DCRaisedHeavy,
        DCSunkenLight,
        DCSunkenHeavy
    }

    /// <summary>
    /// IUnknown-based interface: calls are made by vtable slot in declaration order, not by name or
    /// DispId, so members must stay in exactly this order. The interface is also marked hidden in
    /// the type library.
    /// </summary>
    [Guid("DDE30B40-46D1-3000-9C25-00A0C90F29FC"), InterfaceType(ComInterfaceType.InterfaceIsIUnknown), ComImport]
    [DefaultMember("CreateFieldObject"), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface IDCPrivate
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Field CreateFieldObject();
        
        /// <summary>
        /// The pointer is passed through unmarshaled, so the caller must ensure the memory it
        /// addresses is valid for the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetDBFieldCache([In] IntPtr farrayptr);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetDBFieldCache([In] IntPtr farrayptr);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void AddNewField([In, MarshalAs(UnmanagedType.Interface)] Field fieldObject);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Field CloneField([In, MarshalAs(UnmanagedType.Interface)] Field Field);
        
        /// <summary>
        /// Takes the field and a query string and returns nothing, so any loaded items can only be
        /// observed through the field afterwards.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void LoadFieldDataItems([In, MarshalAs(UnmanagedType.Interface)] Field Field, [In, MarshalAs(UnmanagedType.BStr)] string queryStr);
        
        /// <summary>
        /// GetStamp reads a counter held by the COM object, and IncStamp raises it. Neither takes
        /// arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetStamp();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void IncStamp();
        
        /// <summary>
        /// Returns a bare IUnknown, so callers must query it for whatever interface they need.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IUnknown)]
        object GetTypeInfo();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(64)]
        void PostRefresh();
    }
}
