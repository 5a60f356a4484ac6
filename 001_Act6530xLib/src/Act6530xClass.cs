/*
 * Declares a managed proxy for a COM control: creating Act6530xClass makes the runtime instantiate
 * the object registered under the class's Guid. Every member here is an extern with no managed
 * body, so each call, property access and event subscription is forwarded to that object. The
 * methods appear twice: once as public virtual members carrying DispIds, and once as explicit
 * _DAct6530x implementations marked PreserveSig. Which set runs depends on the static type of the
 * reference used, and properties exist only on the _DAct6530x side. Strings cross as BSTRs,
 * optional Print arguments as VARIANTs, and a few methods take a ref into caller storage.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace Act6530xLib
{

	/// <summary>
	/// ComImport with this Guid makes new Act6530xClass() create the COM object by its class ID
	/// instead of building a managed object. ClassInterfaceType.None means no class interface is
	/// generated, so COM clients reach the object only through its listed interfaces.
	/// ComSourceInterfaces lists _DAct6530xEvents first, which makes it the default source
	/// interface. The type library flags mark the type as creatable and as a control.
	/// </summary>
	[ComImport()]
	[Guid("3914E4C6-F8BF-11D2-9AA7-00609750273B")]
	[ClassInterface(ClassInterfaceType.None)]
	[ComSourceInterfaces(typeof(_DAct6530xEvents), typeof(IAct6530xEvents))]
	[TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
	public class Act6530xClass : IAct6530x, Act6530x, _DAct6530xEvents_Event, _DAct6530x, IAct6530xEvents_Event
	{

		/// <summary>
		/// DispIds 11 to 54 run in order through the public methods and identify each member when
		/// it is called by dispatch, so renumbering one changes which member such a caller reaches.
		/// These members are not marked PreserveSig, so a failing HRESULT from the control surfaces
		/// as an exception rather than a return value. A bool return is marshaled as a COM
		/// VARIANT_BOOL.
		/// </summary>
		[DispId(11), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool Connect();

		[DispId(12), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool Disconnect();

		[DispId(13), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Reset([In] int ResetType);

		/// <summary>
		/// The file name goes out as a BSTR that the marshaller allocates and frees after the call,
		/// and a null string arrives as a null BSTR. The short result is handed back unchanged.
		/// </summary>
		[DispId(14), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern short SaveConfig([In(), MarshalAs(UnmanagedType.BStr)] string inFileName);

		[DispId(15), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern short LoadConfig([In(), MarshalAs(UnmanagedType.BStr)] string inFileName);

		/// <summary>
		/// The returned BSTR is copied into a managed string and freed by the marshaller, so the
		/// caller owns the string and releases nothing.
		/// </summary>
		[DispId(16), MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string GetConfigItem([In(), MarshalAs(UnmanagedType.BStr)] string inItemName);

		[DispId(17), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern short SetConfigItem([In(), MarshalAs(UnmanagedType.BStr)] string inItemStr, [In(), MarshalAs(UnmanagedType.BStr)] string inItemValue);

		[DispId(18), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern short Key([In(), MarshalAs(UnmanagedType.BStr)] string inKeyStr);

		[DispId(19), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern short Copy();

		[DispId(20), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern short Paste();

		/// <summary>
		/// Each argument crosses as a VARIANT. When an argument is omitted, C# supplies
		/// Type.Missing, which is sent as a missing-parameter VARIANT; passing null instead sends
		/// an empty VARIANT, so the two are not the same call.
		/// </summary>
		[DispId(21), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern short Print([In(), Optional(), MarshalAs(UnmanagedType.Struct)] object inPrintExtent, [In(), Optional(), MarshalAs(UnmanagedType.Struct)] object inFileName, [In(), Optional(), MarshalAs(UnmanagedType.Struct)] object inFormFeed, [In(), Optional(), MarshalAs(UnmanagedType.Struct)] object inAppend, [In(), Optional(), MarshalAs(UnmanagedType.Struct)] object inFormat);

		[DispId(22), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern short SetFocus();

		[DispId(23), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern short Config();

		[DispId(24), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool SetSecurityMethod([In()] short inMethod);

		[DispId(25), MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string GetScreen([In()] short sOptions);

		[DispId(26), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern short FileTransfer([In()] short TransferMethod, [In()] short Direction, [In(), MarshalAs(UnmanagedType.BStr)] string TransferStr);

		[DispId(27), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern short FileOperation([In()] short Operation, [In()] short Action, [In(), MarshalAs(UnmanagedType.BStr)] string FileNameStr);

		[DispId(28), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool IsSecurityMethodAvailable([In()] short inMethod);

		[DispId(29), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern int GetCursor([In()] short sBase);

		[DispId(30), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Cancel([In()] int Operation);

		[DispId(31), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern short IsControlConnected();

		[DispId(32), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern short QueryEdit();

		[DispId(33), MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string GetConfig();

		[DispId(34), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern short SetConfig([In(), MarshalAs(UnmanagedType.BStr)] string inConfigStr);

		[DispId(35), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern short Select([In()] short SelectOp, [In()] short StartIndex, [In()] short EndIndex);

		[DispId(36), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool HasFocus();

		/// <summary>
		/// Typed counterpart of Print: every argument is required and fixed in type, and inhdevmode
		/// and inpmargins are 32-bit ints.
		/// </summary>
		[DispId(37), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern short Print1([In()] short inPrintExtent, [In(), MarshalAs(UnmanagedType.BStr)] string inFileName, [In()] short inFormFeed, [In()] short inAppend, [In()] short inFormat, [In()] int inhdevmode, [In()] int inpmargins);

		[DispId(38), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern short ImageSave([In(), MarshalAs(UnmanagedType.BStr)] string inFileName, [In()] short inOptions);

		[DispId(39), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern short ImageRestore([In(), MarshalAs(UnmanagedType.BStr)] string inFileName);

		/// <summary>
		/// ushort is blittable, so the ref is passed as a pointer into the caller's storage rather
		/// than as a copy, and the In attribute does not stop the control from writing through it.
		/// Passing the first element of a ushort array exposes that array from that element on.
		/// inItemCount and inItemIndex are passed through as given.
		/// </summary>
		[DispId(40), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern short GetKeyMapItems([In()] ref ushort inKeyMap, [In()] short inItemCount, [In()] short inItemIndex);

		/// <summary>
		/// Takes the key map pointer the same way as GetKeyMapItems, with count and index passed
		/// through unchanged.
		/// </summary>
		[DispId(41), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern short SetKeyMapItems([In()] ref ushort inKeyMap, [In()] short inItemCount, [In()] short inItemIndex);

		/// <summary>
		/// inTimeout is a short, so the largest value it can carry is 32767.
		/// </summary>
		[DispId(42), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern short WaitFor([In(), MarshalAs(UnmanagedType.BStr)] string inSearchString, [In()] short inTimeout);

		[DispId(43), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Pause([In()] short inTime);

		[DispId(44), MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string GetSessionItem([In(), MarshalAs(UnmanagedType.BStr)] string inItemName);

		[DispId(45), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern short KeyU([In(), MarshalAs(UnmanagedType.BStr)] string inKeyStr);

		[DispId(46), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void KeyboardDisable([In()] short inDisable);

		[DispId(47), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern short SetCursor([In()] int nOff, [In()] short sBase);

		/// <summary>
		/// Unlike GetScreen, which returns a BSTR, this passes a pointer to the caller's byte
		/// storage and returns an int unchanged.
		/// </summary>
		[DispId(48), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern int GetScreen1([In()] ref byte scrData);

		/// <summary>
		/// bData is passed as a pointer to caller bytes, while CommandHistoryProcU, with DispId 50,
		/// takes its data as a BSTR string.
		/// </summary>
		[DispId(49), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern int CommandHistoryProc([In()] short OpCode, [In()] ref byte bData);

		[DispId(50), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern int CommandHistoryProcU([In()] short OpCode, [In(), MarshalAs(UnmanagedType.BStr)] string bData);

		[DispId(51), MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string GetCommandHistoryDataU([In()] short OpCode, [In()] short nItem);

		/// <summary>
		/// Copy1 is a separate method with its own DispId, not an overload of Copy, and it adds a
		/// short options argument.
		/// </summary>
		[DispId(52), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern short Copy1([In()] short inOptions);

		[DispId(53), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool IsCopyInputEnabled();

		[DispId(54), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool Resize([In()] short nWidth, [In()] short nHeight);
		/// <summary>
		/// The six properties are declared only as explicit _DAct6530x members, so reading or
		/// setting them requires a reference cast to _DAct6530x. Each get and set goes to the
		/// control through the runtime.
		/// </summary>
		extern string _DAct6530x.TcpIpAddress
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			set;
		}

		extern string _DAct6530x.TcpIpPort
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			set;
		}

		extern string _DAct6530x.FontType
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			set;
		}

		extern string _DAct6530x.TcpIpService
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			set;
		}

		extern short _DAct6530x.LocalMode
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			set;
		}

		extern short _DAct6530x.Language
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			set;
		}
		/// <summary>
		/// A call made through a _DAct6530x reference reaches these explicit members rather than
		/// the public methods above, because C# maps an interface member to its explicit
		/// implementation first. PreserveSig means the declared return type is taken as the native
		/// return value, with no HRESULT converted to an exception.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern bool _DAct6530x.Connect();
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern bool _DAct6530x.Disconnect();
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern void _DAct6530x.Reset(int ResetType);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern short _DAct6530x.SaveConfig([MarshalAs(UnmanagedType.BStr)] string FileName);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern short _DAct6530x.LoadConfig([MarshalAs(UnmanagedType.BStr)] string FileName);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		extern string _DAct6530x.GetConfigItem([MarshalAs(UnmanagedType.BStr)] string ItemName);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern short _DAct6530x.SetConfigItem([MarshalAs(UnmanagedType.BStr)] string ItemStr, [MarshalAs(UnmanagedType.BStr)] string ItemValueStr);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern short _DAct6530x.Key([MarshalAs(UnmanagedType.BStr)] string KeyStr);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern short _DAct6530x.Copy();
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern short _DAct6530x.Paste();
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern short _DAct6530x.Print([Optional(), MarshalAs(UnmanagedType.Struct)] object PrintExtent, [Optional(), MarshalAs(UnmanagedType.Struct)] object FileName, [Optional(), MarshalAs(UnmanagedType.Struct)] object FormFeed, [Optional(), MarshalAs(UnmanagedType.Struct)] object Append, [Optional(), MarshalAs(UnmanagedType.Struct)] object Format);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern short _DAct6530x.SetFocus();
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern short _DAct6530x.Config();
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern bool _DAct6530x.SetSecurityMethod(short smethod);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		extern string _DAct6530x.GetScreen(short sOptions);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern short _DAct6530x.FileTransfer(short TransferMethod, short Direction, [MarshalAs(UnmanagedType.BStr)] string TransferStr);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern short _DAct6530x.FileOperation(short Operation, short Action, [MarshalAs(UnmanagedType.BStr)] string FileNameStr);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern bool _DAct6530x.IsSecurityMethodAvailable(short smethod);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern int _DAct6530x.GetCursor(short sBase);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern void _DAct6530x.Cancel(int Operation);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern short _DAct6530x.IsControlConnected();
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern short _DAct6530x.QueryEdit();
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		extern string _DAct6530x.GetConfig();
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern short _DAct6530x.SetConfig([MarshalAs(UnmanagedType.BStr)] string ConfigStr);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern short _DAct6530x.Select(short SelectOp, short StartIndex, short EndIndex);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern bool _DAct6530x.HasFocus();
		/// <summary>
		/// The second argument is named PrinterName here and inFileName on the public Print1; in
		/// both it is the BSTR in the same position.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern short _DAct6530x.Print1(short Extent, [MarshalAs(UnmanagedType.BStr)] string PrinterName, short FormFeed, short Append, short Format, int hdevmode, int pmargins);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern short _DAct6530x.ImageSave([MarshalAs(UnmanagedType.BStr)] string FileName, short sOptions);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern short _DAct6530x.ImageRestore([MarshalAs(UnmanagedType.BStr)] string FileName);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern short _DAct6530x.GetKeyMapItems(ref ushort KeyMap, short ItemCount, short ItemIndex);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern short _DAct6530x.SetKeyMapItems(ref ushort KeyMap, short ItemCount, short ItemIndex);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern short _DAct6530x.WaitFor([MarshalAs(UnmanagedType.BStr)] string SearchString, short Timeout);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern void _DAct6530x.Pause(short STime);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		extern string _DAct6530x.GetSessionItem([MarshalAs(UnmanagedType.BStr)] string ItemName);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern short _DAct6530x.KeyU([MarshalAs(UnmanagedType.BStr)] string KeyStr);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern void _DAct6530x.KeyboardDisable(short Disable);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern short _DAct6530x.SetCursor(int nOff, short sBase);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern int _DAct6530x.GetScreen1(ref byte scrData);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern int _DAct6530x.CommandHistoryProc(short OpCode, ref byte bData);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern int _DAct6530x.CommandHistoryProcU(short OpCode, [MarshalAs(UnmanagedType.BStr)] string bData);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		extern string _DAct6530x.GetCommandHistoryDataU(short OpCode, short nItem);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern short _DAct6530x.Copy1(short sOptions);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern bool _DAct6530x.IsCopyInputEnabled();
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern bool _DAct6530x.Resize(short nWidth, short nHeight);
		/// <summary>
		/// Declared here without a DispId; the public AboutBox at the end of the class carries the
		/// id.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		extern void _DAct6530x.AboutBox();
		/// <summary>
		/// The control's events: those of its default source interface under their own names, and
		/// those of IAct6530xEvents with the interface's name in front.
		/// </summary>
		public virtual extern event _DAct6530xEvents_OnSelectionChangedEventHandler OnSelectionChanged;
		public virtual extern event _DAct6530xEvents_RawKeyEventHandler RawKey;
		public virtual extern event _DAct6530xEvents_OnCommandLineEnteredEventHandler OnCommandLineEntered;
		/// <summary>
		/// These use their own handler types from IAct6530xEvents. A delegate built for the
		/// _DAct6530xEvents event of the same name cannot be attached here, because C# does not
		/// convert between distinct delegate types even when their signatures match.
		/// </summary>
		public virtual extern event IAct6530xEvents_OnSelectionChangedEventHandler IAct6530xEvents_Event_OnSelectionChanged;
		public virtual extern event IAct6530xEvents_RawKeyEventHandler IAct6530xEvents_Event_RawKey;
		public virtual extern event IAct6530xEvents_OnCommandLineEnteredEventHandler IAct6530xEvents_Event_OnCommandLineEntered;
		/// <summary>
		/// -552 is the standard OLE DISPID_ABOUTBOX value, by which containers find a control's
		/// about-box method.
		/// </summary>
		[DispId(-552), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void AboutBox();
	}
}
