using System;
using System.Runtime.InteropServices;

namespace DataDynamics.DynamiCube.Interop
{
	/// <summary>
	/// Member values are passed to the control as plain integers, so changing or reordering them
	/// changes which alignment the control applies.
	/// </summary>
	[Guid("0913D320-CA4E-3000-A894-00A0C90F29FC")]
	public enum AlignmentConstants : int
	{
		DCLeftTop = 0,
		DCCenterTop = 1,
		DCRightTop = 2,
		DCLeftCenter = 3,
		DCCenterCenter = 4,
		DCRightCenter = 5,
		DCLeftBottom = 6,
		DCCenterBottom = 7,
		DCRightBottom = 8,
	}

	public enum BorderStyleConstants : int
	{
		DCNoBorder = 0,
		DCFixedSingle = 1,
	}

	/// <summary>
	/// No member sets a value, so they number from zero in order; inserting or reordering members
	/// shifts every later code.
	/// </summary>
	public enum AggregateFunctions : int
	{
		DCSum,
		DCCount,
		DCAvg,
		DCMax,
		DCMin,
		DCStDev,
		DCStDevP,
		DCVar,
		DCVarP,
	}

	public enum CursorStyles : int
	{
		DCLight = 0,
		DCHeavy = 1,
	}

	public enum DCConnectTypes : int
	{
		DCCT_CONTROL = 0,
		DCCT_DAO = 1,
		DCCT_RDO = 2,
		DCCT_ODBC = 3,
		DCCT_BDE = 4,
		DCCT_ADO = 5,
		DCCT_OLAP = 6,
		/// <summary>
		/// This value is set apart from the sequence, so new connection types can take codes after
		/// six without reaching it.
		/// </summary>
		DCCT_UNBOUND = 99,
		/// <summary>
		/// The program's name for the connection it sets up: an OLE DB provider string, which the
		/// control opens through ADO.
		/// </summary>
		ddCubeCustom = DCCT_ADO,
	}
}
