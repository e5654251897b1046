/*
 * Takes event callbacks from the DynamiCube COM control through the IDCubeEvents interface and
 * forwards each one to the owning AxDCube wrapper. Each callback builds a new EventArgs object, or
 * a subclass defined below that carries the callback's arguments. It then calls the matching Raise
 * method on the parent, passing the parent as sender. BeforeQuery is the only callback that reads
 * its args object again after handlers run, so it is the only one where a changed field is handed
 * back to the control. The delegates pair each args subclass with the usual (sender, e) handler
 * signature.
 */
using System;
using System.IO;
using System.Windows.Forms;
using System.Runtime.InteropServices;
using System.Security.Permissions;
using System.Drawing.Design;
using DataDynamics.DynamiCube.Interop;

namespace AxDataDynamics.DynamiCube.Interop
{
	#region event multicasters

	/// <summary>
	/// ClassInterfaceType.None means COM gets no generated class interface, so callers reach this
	/// object only through the interfaces it implements, here IDCubeEvents.
	/// </summary>
	[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
	public class AxDCubeEventMulticaster : DataDynamics.DynamiCube.Interop.IDCubeEvents
    {
        /// <summary>
        /// Receives every forwarded event and serves as its sender; it is set only by the
        /// constructor, so a null here makes every callback throw NullReferenceException.
        /// </summary>
        private AxDCube parent = null;

        public AxDCubeEventMulticaster(AxDCube parent)
        {
            this.parent = parent;
        }
    
		#region IDCubeEvents Members

		/// <summary>
		/// Callbacks with no arguments pass a fresh empty EventArgs; Click, DblClick,
		/// QueryCompleted, Pivot, Filter, LoadCompleted, FetchData and InvalidFilter follow the
		/// same pattern.
		/// </summary>
		public virtual void SelChange()
		{
			EventArgs e = new EventArgs();
			parent.RaiseOnSelChange(parent, e);
		}

		/// <summary>
		/// keyAscii is stored in the args as received, with no reading or conversion.
		/// </summary>
		public virtual void KeyPress(DataDynamics.DynamiCube.Interop.ReturnInteger keyAscii)
		{
			IDCubeEvents_KeyPressEvent e = new IDCubeEvents_KeyPressEvent(keyAscii);
			parent.RaiseOnKeyPressEvent(parent, e);
		}

		/// <summary>
		/// shift is a short copied into the args, so a handler that sets e.Shift changes only the
		/// args object and nothing reaches the control.
		/// </summary>
		public virtual void KeyDown(DataDynamics.DynamiCube.Interop.ReturnInteger keyCode, short shift)
		{
			IDCubeEvents_KeyDownEvent e = new IDCubeEvents_KeyDownEvent(keyCode, shift);
			parent.RaiseOnKeyDownEvent(parent, e);
		}

		public virtual void KeyUp(DataDynamics.DynamiCube.Interop.ReturnInteger keyCode, short shift)
		{
			IDCubeEvents_KeyUpEvent e = new IDCubeEvents_KeyUpEvent(keyCode, shift);
			parent.RaiseOnKeyUpEvent(parent, e);
		}

		public virtual void Click()
		{
			EventArgs e = new EventArgs();
			parent.RaiseOnClickEvent(parent, e);
		}

		public virtual void DblClick()
		{
			EventArgs e = new EventArgs();
			parent.RaiseOnDblClick(parent, e);
		}

		/// <summary>
		/// All four values are copied into the args and nothing is read back after raising, so
		/// handler changes to Button, Shift, X or Y stay local; MouseMove and MouseUp behave the
		/// same way.
		/// </summary>
		public virtual void MouseDown(short button, short shift, int x, int y)
		{
			IDCubeEvents_MouseDownEvent e = new IDCubeEvents_MouseDownEvent(button, shift, x, y);
			parent.RaiseOnMouseDownEvent(parent, e);
		}

		public virtual void MouseMove(short button, short shift, int x, int y)
		{
			IDCubeEvents_MouseMoveEvent e = new IDCubeEvents_MouseMoveEvent(button, shift, x, y);
			parent.RaiseOnMouseMoveEvent(parent, e);
		}

		public virtual void MouseUp(short button, short shift, int x, int y)
		{
			IDCubeEvents_MouseUpEvent e = new IDCubeEvents_MouseUpEvent(button, shift, x, y);
			parent.RaiseOnMouseUpEvent(parent, e);
		}

		/// <summary>
		/// cellAttrib is handed to handlers unchanged inside the args.
		/// </summary>
		public virtual void FetchAttributes(DataDynamics.DynamiCube.Interop.Attrib cellAttrib)
		{
			IDCubeEvents_FetchAttributesEvent e = new IDCubeEvents_FetchAttributesEvent(cellAttrib);
            parent.RaiseOnFetchAttributes(parent, e);
		}

		/// <summary>
		/// number, scode, source, helpFile and helpContext are copied, so handlers cannot change
		/// them for the control; description and cancelDisplay are stored as passed.
		/// </summary>
		public virtual void Error(short number, DataDynamics.DynamiCube.Interop.ReturnString description, int scode, String source, String helpFile, int helpContext, DataDynamics.DynamiCube.Interop.ReturnBool cancelDisplay)
		{
			IDCubeEvents_ErrorEvent e = new IDCubeEvents_ErrorEvent(number, description, scode, source, helpFile, helpContext, cancelDisplay);
			parent.RaiseOnError(parent, e);
		}

        public virtual void QueryCompleted()
        {
            EventArgs e = new EventArgs();
            parent.RaiseOnQueryCompleted(parent, e);
        }

        public virtual void Pivot()
        {
            EventArgs e = new EventArgs();
            parent.RaiseOnPivot(parent, e);
        }

        public virtual void Filter()
        {
            EventArgs e = new EventArgs();
            parent.RaiseOnFilter(parent, e);
        }

		public virtual void LoadCompleted()
		{
			EventArgs e = new EventArgs();
			parent.RaiseOnLoadCompleted(parent, e);
		}

		public virtual void FetchData()
		{
			EventArgs e = new EventArgs();
			parent.RaiseOnFetchData(parent, e);
		}

		/// <summary>
		/// Both flags are copied into the args and never read back.
		/// </summary>
		public virtual void Expand(bool isExpanding, bool isRow)
		{
			IDCubeEvents_ExpandEvent e = new IDCubeEvents_ExpandEvent(isExpanding, isRow);
			parent.RaiseOnExpand(parent, e);
		}

        /// <summary>
        /// recordIndex is copied; cancelLoad is stored as passed, and the args are not read after
        /// raising.
        /// </summary>
        public virtual void LoadProgress(int recordIndex, ReturnBool cancelLoad)
        {
            IDCubeEvents_LoadProgressEvent e = new IDCubeEvents_LoadProgressEvent(recordIndex, cancelLoad);
            parent.RaiseOnLoadProgress(parent, e);
        }

		public virtual void InvalidFilter()
		{
			EventArgs e = new EventArgs();
			parent.RaiseOnInvalidFilter(parent, e);
		}

		/// <summary>
		/// The order matters: the args are built from the incoming text, handlers run, and only
		/// then is the result copied into the ref parameter.
		/// </summary>
		public virtual void BeforeQuery(ref String sql)
		{
			IDCubeEvents_BeforeQueryEvent e = new IDCubeEvents_BeforeQueryEvent(sql);
			parent.RaiseOnBeforeQuery(parent, e);
			// Whatever e.sql holds after all handlers have run goes back to the control, including
			// null if a handler assigned it; if no handler touched it, the original string returns
			// unchanged.
			sql = e.sql; 
		}

		#endregion
	}

	#endregion

    #region event class definitions

    /// <summary>
    /// Handler types for the events that carry arguments; the argument-less events use plain
    /// EventArgs, so they need no delegate here.
    /// </summary>
    public delegate void BeforeQueryEventHandler(object sender, IDCubeEvents_BeforeQueryEvent e);
	public delegate void ErrorEventHandler(object sender, IDCubeEvents_ErrorEvent e);
    public delegate void ExpandEventHandler(object sender, IDCubeEvents_ExpandEvent e);
    public delegate void FetchAttributesEventHandler(object sender, IDCubeEvents_FetchAttributesEvent e);
    public delegate void KeyDownEventHandler(object sender, IDCubeEvents_KeyDownEvent e);
	public delegate void KeyPressEventHandler(object sender, IDCubeEvents_KeyPressEvent e);
	public delegate void KeyUpEventHandler(object sender, IDCubeEvents_KeyUpEvent e);
	public delegate void MouseDownEventHandler(object sender, IDCubeEvents_MouseDownEvent e);
	public delegate void MouseMoveEventHandler(object sender, IDCubeEvents_MouseMoveEvent e);
	public delegate void MouseUpEventHandler(object sender, IDCubeEvents_MouseUpEvent e);
    public delegate void LoadProgressEventHandler(object sender, IDCubeEvents_LoadProgressEvent e);


    /// <summary>
    /// Carries the query text for BeforeQuery, and it is the one args type whose changes the
    /// multicaster copies back to the control.
    /// </summary>
    public class IDCubeEvents_BeforeQueryEvent : EventArgs
	{
		/// <summary>
		/// Starts as the control's query text and is replaced by the sql setter.
		/// </summary>
		private System.String pTheSQL;

		public IDCubeEvents_BeforeQueryEvent(System.String pTheSQL)
		{
			this.pTheSQL = pTheSQL;
		}

		/// <summary>
		/// The multicaster reads this property after raising, so a value set by the last handler to
		/// run wins.
		/// </summary>
		public System.String sql
		{
			set
			{
				pTheSQL = value;
			}
			get
			{
				return pTheSQL;
			}
		}
	}

	/// <summary>
	/// Holds every argument of the control's Error callback; none of them are read back after
	/// raising.
	/// </summary>
	public class IDCubeEvents_ErrorEvent : EventArgs
	{
		private short pTheNumber;
		private DataDynamics.DynamiCube.Interop.ReturnString pTheDescription;
		private int pTheSCode;
		private System.String pTheSource;
		private System.String pTheHelpFile;
		private int pTheHelpContext;
		/// <summary>
		/// Kept as the ReturnBool object the control supplied.
		/// </summary>
		private DataDynamics.DynamiCube.Interop.ReturnBool pTheCancelDisplay;

		public IDCubeEvents_ErrorEvent(short pTheNumber, DataDynamics.DynamiCube.Interop.ReturnString pTheDescription, int pTheSCode, System.String pTheSource, System.String pTheHelpFile, int pTheHelpContext, DataDynamics.DynamiCube.Interop.ReturnBool pTheCancelDisplay)
		{
			this.pTheNumber = pTheNumber;
			this.pTheDescription = pTheDescription;
			this.pTheSCode = pTheSCode;
			this.pTheSource = pTheSource;
			this.pTheHelpFile = pTheHelpFile;
			this.pTheHelpContext = pTheHelpContext;
			this.pTheCancelDisplay = pTheCancelDisplay;
		}

		public short Number
		{
			set
			{
				pTheNumber = value;
			}
			get
			{
				return pTheNumber;
			}
		}

		public DataDynamics.DynamiCube.Interop.ReturnString Description
		{
			set
			{
				pTheDescription = value;
			}
			get
			{
				return pTheDescription;
			}
		}

		public int SCode
		{
			set
			{
				pTheSCode = value;
			}
			get
			{
				return pTheSCode;
			}
		}

		public System.String Source
		{
			set
			{
				pTheSource = value;
			}
			get
			{
				return pTheSource;
			}
		}

		public System.String HelpFile
		{
			set
			{
				pTheHelpFile = value;
			}
			get
			{
				return pTheHelpFile;
			}
		}

		public int HelpContext
		{
			set
			{
				pTheHelpContext = value;
			}
			get
			{
				return pTheHelpContext;
			}
		}

		/// <summary>
		/// The setter replaces the reference in this args object only; the multicaster never reads
		/// it back, so a replacement does not reach the control.
		/// </summary>
		public DataDynamics.DynamiCube.Interop.ReturnBool CancelDisplay
		{
			set
			{
				pTheCancelDisplay = value;
			}
			get
			{
				return pTheCancelDisplay;
			}
		}
	}

	/// <summary>
	/// Holds two copied flags from Expand; the multicaster ignores changes to them.
	/// </summary>
	public class IDCubeEvents_ExpandEvent : EventArgs
	{
		private bool pTheIsExpanding;
		private bool pTheIsRow;

		public IDCubeEvents_ExpandEvent(bool pTheIsExpanding, bool pTheIsRow)
		{
			this.pTheIsExpanding = pTheIsExpanding;
			this.pTheIsRow = pTheIsRow;
		}

		public bool IsExpanding
		{
			set
			{
				pTheIsExpanding = value;
			}
			get
			{
				return pTheIsExpanding;
			}
		}

		public bool IsRow
		{
			set
			{
				pTheIsRow = value;
			}
			get
			{
				return pTheIsRow;
			}
		}
	}

	/// <summary>
	/// Wraps the Attrib object passed to FetchAttributes.
	/// </summary>
	public class IDCubeEvents_FetchAttributesEvent : EventArgs
	{
		private DataDynamics.DynamiCube.Interop.Attrib pTheCellAttrib;

		public IDCubeEvents_FetchAttributesEvent(DataDynamics.DynamiCube.Interop.Attrib pTheCellAttrib)
		{
			this.pTheCellAttrib = pTheCellAttrib;
		}

		/// <summary>
		/// Assigning a different Attrib changes only this args object, because the multicaster does
		/// not read CellAttrib after raising.
		/// </summary>
		public DataDynamics.DynamiCube.Interop.Attrib CellAttrib
		{
			set
			{
				pTheCellAttrib = value;
			}
			get
			{
				return pTheCellAttrib;
			}
		}
	}

	/// <summary>
	/// Holds KeyDown's key object and a copied shift value.
	/// </summary>
	public class IDCubeEvents_KeyDownEvent : EventArgs
	{
		private DataDynamics.DynamiCube.Interop.ReturnInteger pTheKeyCode;
		private short pTheShift;

		public IDCubeEvents_KeyDownEvent(DataDynamics.DynamiCube.Interop.ReturnInteger pTheKeyCode, short pTheShift)
		{
			this.pTheKeyCode = pTheKeyCode;
			this.pTheShift = pTheShift;
		}

		public DataDynamics.DynamiCube.Interop.ReturnInteger KeyCode
		{
			set
			{
				pTheKeyCode = value;
			}
			get
			{
				return pTheKeyCode;
			}
		}

		public short Shift
		{
			set
			{
				pTheShift = value;
			}
			get
			{
				return pTheShift;
			}
		}
	}

	/// <summary>
	/// Holds KeyPress's key object exactly as the control passed it.
	/// </summary>
	public class IDCubeEvents_KeyPressEvent : EventArgs
	{
		private DataDynamics.DynamiCube.Interop.ReturnInteger pTheKeyAscii;

		public IDCubeEvents_KeyPressEvent(DataDynamics.DynamiCube.Interop.ReturnInteger pTheKeyAscii)
		{
			this.pTheKeyAscii = pTheKeyAscii;
		}

		public DataDynamics.DynamiCube.Interop.ReturnInteger KeyAscii
		{
			set
			{
				pTheKeyAscii = value;
			}
			get
			{
				return pTheKeyAscii;
			}
		}
	}

	/// <summary>
	/// Same shape as the KeyDown args, filled from the KeyUp callback.
	/// </summary>
	public class IDCubeEvents_KeyUpEvent : EventArgs
	{
		private DataDynamics.DynamiCube.Interop.ReturnInteger pTheKeyCode;
		private short pTheShift;

		public IDCubeEvents_KeyUpEvent(DataDynamics.DynamiCube.Interop.ReturnInteger pTheKeyCode, short pTheShift)
		{
			this.pTheKeyCode = pTheKeyCode;
			this.pTheShift = pTheShift;
		}

		public DataDynamics.DynamiCube.Interop.ReturnInteger KeyCode
		{
			set
			{
				pTheKeyCode = value;
			}
			get
			{
				return pTheKeyCode;
			}
		}

		public short Shift
		{
			set
			{
				pTheShift = value;
			}
			get
			{
				return pTheShift;
			}
		}
	}

	/// <summary>
	/// Holds LoadProgress's copied record index and the cancel object the control supplied.
	/// </summary>
	public class IDCubeEvents_LoadProgressEvent : EventArgs
    {
        private int pTheRecordIndex;
        private ReturnBool pTheCancelLoad;

        public IDCubeEvents_LoadProgressEvent(int pTheRecordIndex, ReturnBool pTheCancelLoad)
        {
            this.pTheRecordIndex = pTheRecordIndex;
            this.pTheCancelLoad = pTheCancelLoad;
        }
    
        public int RecordIndex
        {
            set
            {
                pTheRecordIndex = value;
            }
            get
            {
                return pTheRecordIndex;
            }
        }

        /// <summary>
        /// Replacing this reference does not reach the control, because the multicaster drops the
        /// args after raising.
        /// </summary>
        public ReturnBool CancelLoad
        {
            set
            {
                pTheCancelLoad = value;
            }
            get
            {
                return pTheCancelLoad;
            }
        }
    }

	/// <summary>
	/// Holds MouseDown's button, shift and position as copies; setters change only this object.
	/// </summary>
	public class IDCubeEvents_MouseDownEvent : EventArgs
	{
		private short pTheButton;
		private short pTheShift;
		private int pTheX;
		private int pTheY;

		public IDCubeEvents_MouseDownEvent(short pTheButton, short pTheShift, int pTheX, int pTheY)
		{
			this.pTheButton = pTheButton;
			this.pTheShift = pTheShift;
			this.pTheX = pTheX;
			this.pTheY = pTheY;
		}

		public short Button
		{
			set
			{
				pTheButton = value;
			}
			get
			{
				return pTheButton;
			}
		}

		public short Shift
		{
			set
			{
				pTheShift = value;
			}
			get
			{
				return pTheShift;
			}
		}

		public int X
		{
			set
			{
				pTheX = value;
			}
			get
			{
				return pTheX;
			}
		}

		public int Y
		{
			set
			{
				pTheY = value;
			}
			get
			{
				return pTheY;
			}
		}
	}

	/// <summary>
	/// Same layout as the MouseDown args, filled from MouseMove; setters change only this object.
	/// </summary>
	public class IDCubeEvents_MouseMoveEvent : EventArgs
	{
		private short pTheButton;
		private short pTheShift;
		private int pTheX;
		private int pTheY;

		public IDCubeEvents_MouseMoveEvent(short pTheButton, short pTheShift, int pTheX, int pTheY)
		{
			this.pTheButton = pTheButton;
			this.pTheShift = pTheShift;
			this.pTheX = pTheX;
			this.pTheY = pTheY;
		}

		public short Button
		{
			set
			{
				pTheButton = value;
			}
			get
			{
				return pTheButton;
			}
		}

		public short Shift
		{
			set
			{
				pTheShift = value;
			}
			get
			{
				return pTheShift;
			}
		}

		public int X
		{
			set
			{
				pTheX = value;
			}
			get
			{
				return pTheX;
			}
		}

		public int Y
		{
			set
			{
				pTheY = value;
			}
			get
			{
				return pTheY;
			}
		}
	}

	/// <summary>
	/// Same layout as the MouseDown args, filled from MouseUp; setters change only this object.
	/// </summary>
	public class IDCubeEvents_MouseUpEvent : EventArgs
	{
		private short pTheButton;
		private short pTheShift;
		private int pTheX;
		private int pTheY;

		public IDCubeEvents_MouseUpEvent(short pTheButton, short pTheShift, int pTheX, int pTheY)
		{
			this.pTheButton = pTheButton;
			this.pTheShift = pTheShift;
			this.pTheX = pTheX;
			this.pTheY = pTheY;
		}

		public short Button
		{
			set
			{
				pTheButton = value;
			}
			get
			{
				return pTheButton;
			}
		}

		public short Shift
		{
			set
			{
				pTheShift = value;
			}
			get
			{
				return pTheShift;
			}
		}

		public int X
		{
			set
			{
				pTheX = value;
			}
			get
			{
				return pTheX;
			}
		}

		public int Y
		{
			set
			{
				pTheY = value;
			}
			get
			{
				return pTheY;
			}
		}
	}

    #endregion
}
