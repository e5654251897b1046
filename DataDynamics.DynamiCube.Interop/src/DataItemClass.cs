/*
 * Wraps a native COM object: every member is extern and runtime-implemented, so each call is
 * forwarded through the IDataItem and DataItem interfaces to that object, and the class keeps no
 * state of its own in .NET.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using stdole;

namespace DataDynamics.DynamiCube.Interop
{
	/// <summary>
	/// With ComImport and this Guid, constructing the class has the runtime create the COM object;
	/// DefaultMember makes Caption the default property.
	/// </summary>
	[ComImport,
	ClassInterface(ClassInterfaceType.None),
	Guid("4B7CC042-DB80-3001-AAB6-00C04FA372BC"),
	DefaultMember("Caption")]
	public class DataItemClass : IDataItem, DataItem
	{
		[DispId(0x1772), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern StdPicture get_Picture();
		/// <summary>
		/// Shares DispId 0x1772 with get_Picture, so all three methods reach one dispatch member;
		/// this one passes the picture by value, set_Picture by reference.
		/// </summary>
		[DispId(0x1772), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void let_Picture([In, MarshalAs(UnmanagedType.Interface)] StdPicture retval);
		[DispId(0x1772), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void set_Picture([In, MarshalAs(UnmanagedType.Interface)] ref StdPicture retval);
		/// <summary>
		/// Only a getter is declared, so Name is read-only from .NET.
		/// </summary>
		public virtual extern string Name { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
		public virtual extern string Caption { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
		public virtual extern bool Visible { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
	}
}
