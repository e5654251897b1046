/*
 * Receives the DCube events declared by IDCubeEvents and passes each one on to a delegate field.
 * Outside code assigns handlers to the public m_...Delegate fields. When an event arrives, the
 * matching method checks its field and invokes the delegate with the same arguments in the same
 * order. None of the methods keep any other state. The only other state is m_dwCookie, which the
 * class sets to zero and never reads.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace DataDynamics.DynamiCube.Interop
{
	/// <summary>
	/// FHidden marks the class as hidden in the type library. ClassInterfaceType.None means no
	/// class interface is generated, so COM callers see the type only through IDCubeEvents.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FHidden), ClassInterface(ClassInterfaceType.None)]
	public sealed class IDCubeEvents_SinkHelper : IDCubeEvents
	{
		/// <summary>
		/// Every event method uses this pattern: if no delegate is assigned, the call returns
		/// without doing anything; otherwise the delegate's return is ignored.
		/// </summary>
		public void SelChange()
		{
			if (m_SelChangeDelegate != null)
				m_SelChangeDelegate();
		}
		/// <summary>
		/// fValue goes to the handler unchanged. Whatever the handler does with it is up to the
		/// handler, because this method adds no logic of its own.
		/// </summary>
		public void KeyPress(ReturnInteger fValue)
		{
			if (m_KeyPressDelegate != null)
				m_KeyPressDelegate(fValue);
		}
		public void KeyDown(ReturnInteger fValue, System.Int16 fState)
		{
			if (m_KeyDownDelegate != null)
				m_KeyDownDelegate(fValue, fState);
		}
		public void KeyUp(ReturnInteger fValue, System.Int16 fState)
		{
			if (m_KeyUpDelegate != null)
				m_KeyUpDelegate(fValue, fState);
		}
		public void Click()
		{
			if (m_ClickDelegate != null)
				m_ClickDelegate();
		}
		public void DblClick()
		{
			if (m_DblClickDelegate != null)
				m_DblClickDelegate();
		}
		public void MouseDown(System.Int16 fButton, System.Int16 fShift, System.Int32 fX, System.Int32 fY)
		{
			if (m_MouseDownDelegate != null)
				m_MouseDownDelegate(fButton, fShift, fX, fY);
		}
		public void MouseMove(System.Int16 fButton, System.Int16 fShift, System.Int32 fX, System.Int32 fY)
		{
			if (m_MouseMoveDelegate != null)
				m_MouseMoveDelegate(fButton, fShift, fX, fY);
		}
		public void MouseUp(System.Int16 fButton, System.Int16 fShift, System.Int32 fX, System.Int32 fY)
		{
			if (m_MouseUpDelegate != null)
				m_MouseUpDelegate(fButton, fShift, fX, fY);
		}
		public void FetchAttributes(Attrib fAttrib)
		{
			if (m_FetchAttributesDelegate != null)
				m_FetchAttributesDelegate(fAttrib);
		}
		/// <summary>
		/// All seven arguments are forwarded in their declared order, so the delegate type's
		/// parameter list must match this signature exactly.
		/// </summary>
		public void Error(System.Int16 fCode, ReturnString fDescription, System.Int32 fScode, System.String fSource, System.String fHelpfile, System.Int32 fHelpContext, ReturnBool fCancelDisplay)
		{
			if (m_ErrorDelegate != null)
				m_ErrorDelegate(fCode, fDescription, fScode, fSource, fHelpfile, fHelpContext, fCancelDisplay);
		}
		public void QueryCompleted()
		{
			if (m_QueryCompletedDelegate != null)
				m_QueryCompletedDelegate();
		}
		public void Pivot()
		{
			if (m_PivotDelegate != null)
				m_PivotDelegate();
		}
		public void Filter()
		{
			if (m_FilterDelegate != null)
				m_FilterDelegate();
		}
		public void LoadCompleted()
		{
			if (m_LoadCompletedDelegate != null)
				m_LoadCompletedDelegate();
		}
		public void FetchData()
		{
			if (m_FetchDataDelegate != null)
				m_FetchDataDelegate();
		}
		public void Expand(bool fCompleted, bool fMembersLoaded)
		{
			if (m_ExpandDelegate != null)
				m_ExpandDelegate(fCompleted, fMembersLoaded);
		}
		public void LoadProgress(System.Int32 fPercent, ReturnBool fCancel)
		{
			if (m_LoadProgressDelegate != null)
				m_LoadProgressDelegate(fPercent, fCancel);
		}
		public void InvalidFilter()
		{
			if (m_InvalidFilterDelegate != null)
				m_InvalidFilterDelegate();
		}
		/// <summary>
		/// Because rVodQuery is passed by ref, a handler that assigns a new string changes the
		/// value the caller sees after the event. With no handler, the string stays as it was
		/// passed in.
		/// </summary>
		public void BeforeQuery(ref System.String rVodQuery)
		{
			if (m_BeforeQueryDelegate != null)
				m_BeforeQueryDelegate(ref rVodQuery);
		}
		/// <summary>
		/// Being internal, the constructor lets only code in this assembly create sinks. The
		/// explicit assignments repeat the defaults a new object already has.
		/// </summary>
		internal IDCubeEvents_SinkHelper()
		{
			m_dwCookie = 0;
			m_SelChangeDelegate = null;
			m_KeyPressDelegate = null;
			m_KeyDownDelegate = null;
			m_KeyUpDelegate = null;
			m_ClickDelegate = null;
			m_DblClickDelegate = null;
			m_MouseDownDelegate = null;
			m_MouseMoveDelegate = null;
			m_MouseUpDelegate = null;
			m_FetchAttributesDelegate = null;
			m_ErrorDelegate = null;
			m_QueryCompletedDelegate = null;
			m_PivotDelegate = null;
			m_FilterDelegate = null;
			m_LoadCompletedDelegate = null;
			m_FetchDataDelegate = null;
			m_ExpandDelegate = null;
			m_LoadProgressDelegate = null;
			m_InvalidFilterDelegate = null;
			m_BeforeQueryDelegate = null;
		}
		/// <summary>
		/// Each field holds a single delegate, which may be multicast. Assigning a field replaces
		/// its previous handler, and setting it back to null silences that event.
		/// </summary>
		public IDCubeEvents_SelChangeEventHandler m_SelChangeDelegate;
		public IDCubeEvents_KeyPressEventHandler m_KeyPressDelegate;
		public IDCubeEvents_KeyDownEventHandler m_KeyDownDelegate;
		public IDCubeEvents_KeyUpEventHandler m_KeyUpDelegate;
		public IDCubeEvents_ClickEventHandler m_ClickDelegate;
		public IDCubeEvents_DblClickEventHandler m_DblClickDelegate;
		public IDCubeEvents_MouseDownEventHandler m_MouseDownDelegate;
		public IDCubeEvents_MouseMoveEventHandler m_MouseMoveDelegate;
		public IDCubeEvents_MouseUpEventHandler m_MouseUpDelegate;
		public IDCubeEvents_FetchAttributesEventHandler m_FetchAttributesDelegate;
		public IDCubeEvents_ErrorEventHandler m_ErrorDelegate;
		public IDCubeEvents_QueryCompletedEventHandler m_QueryCompletedDelegate;
		public IDCubeEvents_PivotEventHandler m_PivotDelegate;
		public IDCubeEvents_FilterEventHandler m_FilterDelegate;
		public IDCubeEvents_LoadCompletedEventHandler m_LoadCompletedDelegate;
		public IDCubeEvents_FetchDataEventHandler m_FetchDataDelegate;
		public IDCubeEvents_ExpandEventHandler m_ExpandDelegate;
		public IDCubeEvents_LoadProgressEventHandler m_LoadProgressDelegate;
		public IDCubeEvents_InvalidFilterEventHandler m_InvalidFilterDelegate;
		public IDCubeEvents_BeforeQueryEventHandler m_BeforeQueryDelegate;
		/// <summary>
		/// The field starts at zero and is not used inside this class; any other value comes from
		/// outside code.
		/// </summary>
		public int m_dwCookie;
	}
}
