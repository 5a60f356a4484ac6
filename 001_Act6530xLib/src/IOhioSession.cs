/*
 * Declares the session interface, its event contracts and the session collection. A session is
 * driven through Connect, Disconnect and isConnected, reads settings with ConfigItem, and performs
 * file transfers and file operations that return short status codes. Its events report connection
 * state as OHIO_STATE, 6530 mode as OHIO_MODE_6530 and configuration changes as name/value
 * strings. They come in a typed dual form and in an IDispatch-only form that sends the state as an
 * int. IOhioSessions follows the same Refresh-and-enumerate pattern as IOhioFields.
 */
namespace Act6530xLib
{
    using System.Collections;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("25BEAEF6-B795-11D1-B2D1-0060080708DC"), DefaultMember("Screen"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IOhioSession : IOhio
    {
        [DispId(0x5f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        COhioPosition CreateOhioPosition([In] int inRow, [In] int inCol);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(2)]
        void Connect();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(3)]
        void Disconnect();
        /// <summary>
        /// With no MarshalAs attribute, the runtime marshals the COM result as a VARIANT_BOOL (-1
        /// true, 0 false) and converts it to bool.
        /// </summary>
        [DispId(4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool isConnected();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x65)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string ConfigItem([MarshalAs(UnmanagedType.BStr), In] string inItemStr);
        /// <summary>
        /// Both selector arguments and the result are 16-bit shorts, and no enum in these
        /// declarations gives their values a meaning, so callers pass and check raw numbers.
        /// </summary>
        [DispId(0x66), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        short FileTransfer([In] short TransferMethod, [In] short Direction, [MarshalAs(UnmanagedType.BStr), In] string TransferStr);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x67)]
        short FileOperation([In] short Operation, [In] short Action, [MarshalAs(UnmanagedType.BStr), In] string FileNameStr);
        /// <summary>
        /// Disable is a short rather than a bool, so callers pass a number, and the COM side
        /// decides which values disable the keyboard.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x68)]
        void KeyboardDisable([In] short Disable);
    }


    /// <summary>
    /// Typed session events; OnModeChanged and OnConfigItemChanged use ids 100 and 0x65 (101),
    /// while the IDispatch-only IOhioSessionEvts declares only id 0.
    /// </summary>
    [ComImport, Guid("45896ACA-BCF8-11D1-B2D3-0060080708DC"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), DefaultMember("OnSessionChanged")]
    public interface IOhioSessionEvents
    {
        [DispId(0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnSessionChanged([In] OHIO_STATE inState);
        [DispId(100), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnModeChanged([In] OHIO_MODE_6530 inMode);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x65)]
        void OnConfigItemChanged([MarshalAs(UnmanagedType.BStr), In] string strItem, [MarshalAs(UnmanagedType.BStr), In] string strValue);
    }

    [ComVisible(false)]
    public delegate void IOhioSessionEvents_OnConfigItemChangedEventHandler([MarshalAs(UnmanagedType.BStr), In] string strItem, [MarshalAs(UnmanagedType.BStr), In] string strValue);

    [ComVisible(false)]
    public delegate void IOhioSessionEvents_OnModeChangedEventHandler([In] OHIO_MODE_6530 inMode);

    [ComVisible(false)]
    public delegate void IOhioSessionEvents_OnSessionChangedEventHandler([In] OHIO_STATE inState);

    /// <summary>
    /// Exposes only the state notification, as a raw int matching OHIO_STATE (0 disconnected, 1
    /// connected); the call arrives through IDispatch::Invoke, so DispId 0 is what binds it.
    /// </summary>
    [DefaultMember("OnSessionChanged"), TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), ComImport, Guid("564544C4-0B2E-11D5-A5BB-005004637935")]
    public interface IOhioSessionEvts
    {
        [DispId(0), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        void OnSessionChanged(int inState);
    }

    [ComImport, Guid("25BEAEF8-B795-11D1-B2D1-0060080708DC"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IOhioSessions : IOhio, IEnumerable
    {
        [DispId(0x5f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        COhioPosition CreateOhioPosition([In] int inRow, [In] int inCol);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(10)]
        void Refresh();
        /// <summary>
        /// As in IOhioFields, id -4 together with the enumerator marshaler lets foreach walk the
        /// session collection through IEnumVARIANT.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        IEnumerator GetEnumerator();
    }
}
