/*
 * Declares the managed view of a COM control's automation surface: one dispinterface the program
 * calls into, one event dispinterface the control calls back on, and three delegate types whose
 * signatures mirror those events. The code holds no state and runs no logic of its own. Each
 * member is mapped to a DispId, and the runtime turns each call into an IDispatch invocation
 * carrying that id and the marshalled arguments. Properties use one DispId for both get and set,
 * and the kind of call tells the two apart. Changing any DispId, parameter type or parameter order
 * breaks the mapping to the control.
 */
namespace Act6530xLib
{
	using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

	/// <summary>
	/// A hidden, pure dispinterface. Every call is late-bound through IDispatch::Invoke by DispId,
	/// so the DispId values must match the control's type library exactly.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
	[Guid("4C66EB25-00FD-11D4-A4A8-005004637935")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComImport]
	public interface _DAct6530x
	{
		/// <summary>
		/// The DispId on the property and on both accessors must agree. The getter goes out as a
		/// property get and the setter as a property put under the same id, so reading and writing
		/// reach one member of the control.
		/// </summary>
		[DispId(2)]
		string TcpIpAddress
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(2)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(2)]
			set;
		}

		[DispId(3)]
		string TcpIpPort
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(3)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(3)]
			set;
		}

		[DispId(4)]
		string FontType
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(4)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(4)]
			set;
		}

		[DispId(5)]
		string TcpIpService
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(5)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(5)]
			set;
		}

		/// <summary>
		/// LocalMode and Language are 16-bit shorts, so only values from -32768 to 32767 can be
		/// written, and the control receives them as 2-byte integers.
		/// </summary>
		[DispId(6)]
		short LocalMode
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(6)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(6)]
			set;
		}

		[DispId(7)]
		short Language
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(7)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(7)]
			set;
		}

		/// <summary>
		/// The control's boolean result comes back as a VARIANT, which the interop layer converts
		/// to a .NET bool.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(11)]
		bool Connect();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(12)]
		bool Disconnect();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(13)]
		void Reset(int ResetType);

		/// <summary>
		/// SaveConfig and LoadConfig pass the file name as a BSTR and return a short status whose
		/// meaning is defined by the control.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(14)]
		short SaveConfig([MarshalAs(UnmanagedType.BStr)] string FileName);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(15)]
		short LoadConfig([MarshalAs(UnmanagedType.BStr)] string FileName);

		/// <summary>
		/// The returned BSTR is turned into a managed string by the interop layer, so callers never
		/// free it themselves.
		/// </summary>
		[return: MarshalAs(UnmanagedType.BStr)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(16)]
		string GetConfigItem([MarshalAs(UnmanagedType.BStr)] string ItemName);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(17)]
		short SetConfigItem([MarshalAs(UnmanagedType.BStr)] string ItemStr, [MarshalAs(UnmanagedType.BStr)] string ItemValueStr);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(18)]
		short Key([MarshalAs(UnmanagedType.BStr)] string KeyStr);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(19)]
		short Copy();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(20)]
		short Paste();

		/// <summary>
		/// Each argument is an optional VARIANT. An omitted argument arrives as Type.Missing, which
		/// COM interop sends as a missing parameter, so the control can apply its own default for
		/// any of the five.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(21)]
		short Print([Optional][MarshalAs(UnmanagedType.Struct)] object PrintExtent,
			[Optional][MarshalAs(UnmanagedType.Struct)] object FileName,
			[Optional][MarshalAs(UnmanagedType.Struct)] object FormFeed,
			[Optional][MarshalAs(UnmanagedType.Struct)] object Append,
			[Optional][MarshalAs(UnmanagedType.Struct)] object Format);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(22)]
		short SetFocus();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(23)]
		short Config();

		/// <summary>
		/// SetSecurityMethod and IsSecurityMethodAvailable (DispId 28) take the same short
		/// selector, so a value tested with one can be passed unchanged to the other.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(24)]
		bool SetSecurityMethod(short smethod);

		[return: MarshalAs(UnmanagedType.BStr)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(25)]
		string GetScreen(short sOptions);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(26)]
		short FileTransfer(short TransferMethod, short Direction, [MarshalAs(UnmanagedType.BStr)] string TransferStr);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(27)]
		short FileOperation(short Operation, short Action, [MarshalAs(UnmanagedType.BStr)] string FileNameStr);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(28)]
		bool IsSecurityMethodAvailable(short smethod);

		/// <summary>
		/// GetCursor returns the cursor position as an int, relative to the base chosen by sBase.
		/// SetCursor takes the same kind of sBase alongside an int offset.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(29)]
		int GetCursor(short sBase);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(30)]
		void Cancel(int Operation);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(31)]
		short IsControlConnected();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(32)]
		short QueryEdit();

		[return: MarshalAs(UnmanagedType.BStr)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(33)]
		string GetConfig();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(34)]
		short SetConfig([MarshalAs(UnmanagedType.BStr)] string ConfigStr);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(35)]
		short Select(short SelectOp, short StartIndex, short EndIndex);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(36)]
		bool HasFocus();

		/// <summary>
		/// Unlike Print, every argument here is required and has a fixed type. hdevmode and
		/// pmargins are passed as plain 32-bit integers.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(37)]
		short Print1(short Extent, [MarshalAs(UnmanagedType.BStr)] string PrinterName, short FormFeed, short Append, short Format, int hdevmode, int pmargins);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(38)]
		short ImageSave([MarshalAs(UnmanagedType.BStr)] string FileName, short sOptions);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(39)]
		short ImageRestore([MarshalAs(UnmanagedType.BStr)] string FileName);

		/// <summary>
		/// KeyMap is passed by reference, so the control can both read the caller's value and write
		/// back into it. ItemCount and ItemIndex travel as plain 16-bit values; the same shape is
		/// used by SetKeyMapItems.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(40)]
		short GetKeyMapItems(ref ushort KeyMap, short ItemCount, short ItemIndex);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(41)]
		short SetKeyMapItems(ref ushort KeyMap, short ItemCount, short ItemIndex);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(42)]
		short WaitFor([MarshalAs(UnmanagedType.BStr)] string SearchString, short Timeout);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(43)]
		void Pause(short STime);

		[return: MarshalAs(UnmanagedType.BStr)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(44)]
		string GetSessionItem([MarshalAs(UnmanagedType.BStr)] string ItemName);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(45)]
		short KeyU([MarshalAs(UnmanagedType.BStr)] string KeyStr);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(46)]
		void KeyboardDisable(short Disable);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(47)]
		short SetCursor(int nOff, short sBase);

		/// <summary>
		/// scrData is a single byte passed by reference. The int result is returned separately from
		/// whatever the control writes through that reference.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(48)]
		int GetScreen1(ref byte scrData);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(49)]
		int CommandHistoryProc(short OpCode, ref byte bData);

		/// <summary>
		/// Where CommandHistoryProc passes its data as a by-reference byte, this variant passes it
		/// as a BSTR string. Both keep the same short OpCode.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(50)]
		int CommandHistoryProcU(short OpCode, [MarshalAs(UnmanagedType.BStr)] string bData);

		[return: MarshalAs(UnmanagedType.BStr)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(51)]
		string GetCommandHistoryDataU(short OpCode, short nItem);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(52)]
		short Copy1(short sOptions);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(53)]
		bool IsCopyInputEnabled();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(54)]
		bool Resize(short nWidth, short nHeight);

		/// <summary>
		/// A negative DispId lies in the range COM reserves for standard members, so this id is
		/// fixed by that convention and not by the numbering used above.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(-552)]
		void AboutBox();
	}

	/// <summary>
	/// These delegates are hidden from COM and only give .NET code typed handler signatures. The
	/// parameter lists must stay identical to the matching methods of _DAct6530xEvents.
	/// </summary>
	[ComVisible(false)]
	public delegate void _DAct6530xEvents_OnCommandLineEnteredEventHandler([In][MarshalAs(UnmanagedType.BStr)] string inCommandLine);

	[ComVisible(false)]
	public delegate void _DAct6530xEvents_OnSelectionChangedEventHandler();

	/// <summary>
	/// All three parameters are in/out references. A handler can overwrite piKey, piUnicode or
	/// psContinue, and the new values flow back to the control when the handler returns.
	/// </summary>
	[ComVisible(false)]
	public delegate void _DAct6530xEvents_RawKeyEventHandler([In][Out] ref int piKey,
		[In][Out] ref int piUnicode,
		[In][Out] ref short psContinue);

	/// <summary>
	/// This is the source interface the control calls on an event sink. A sink must answer DispIds
	/// 1 to 3 with these exact parameter shapes, or events arrive at the wrong method or with
	/// mismatched arguments.
	/// </summary>
	[Guid("4C66EB26-00FD-11D4-A4A8-005004637935")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
	[ComImport]
	public interface _DAct6530xEvents
	{
		[DispId(1)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnSelectionChanged();

		[DispId(2)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void RawKey([In][Out] ref int piKey, [In][Out] ref int piUnicode, [In][Out] ref short psContinue);

		/// <summary>
		/// inCommandLine is marked [In] only, so changes a handler makes to the string are not
		/// returned to the control.
		/// </summary>
		[DispId(3)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnCommandLineEntered([In][MarshalAs(UnmanagedType.BStr)] string inCommandLine);
	}

}
