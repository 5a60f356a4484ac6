/*
 * Declares the screen interface and two event contracts for it. Callers write text with SendKeys
 * or PutString, send a key with SendAid, search with FindString and read regions with GetData,
 * giving every location as a COhioPosition that CreateOhioPosition builds from a row and a column.
 * Screen events come in a typed dual form, IOhioScreenEvents, which uses OHIO_UPDATE and
 * COhioPosition. They also come in an IDispatch-only form, IOhioScreenEvts, which carries the same
 * three notifications with plain int and object arguments. The delegates match the typed form.
 */
namespace Act6530xLib
{
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("25BEAEEE-B795-11D1-B2D1-0060080708DC"), DefaultMember("OIA"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IOhioScreen : IOhio
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x5f)]
        [return: MarshalAs(UnmanagedType.Interface)]
        COhioPosition CreateOhioPosition([In] int inRow, [In] int inCol);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(20)]
        void SendKeys([MarshalAs(UnmanagedType.BStr), In] string inText, [MarshalAs(UnmanagedType.Interface), In] COhioPosition inPos);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x15)]
        void SendAid([In] int inAidKey);
        /// <summary>
        /// Same parameter order as IOhioFields.FindByString, but the result is a COhioPosition
        /// rather than a field.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x16)]
        [return: MarshalAs(UnmanagedType.Interface)]
        COhioPosition FindString([MarshalAs(UnmanagedType.BStr), In] string inString, [MarshalAs(UnmanagedType.Interface), In] COhioPosition inStart, [In] int inLen, [In] OHIO_DIRECTION inDir, [In] bool inIgnoreCase);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x17)]
        void PutString([MarshalAs(UnmanagedType.BStr), In] string inText, [MarshalAs(UnmanagedType.Interface), In] COhioPosition inStart);
        /// <summary>
        /// The result is a VARIANT marshaled to object, so the caller must cast it; which plane is
        /// read is chosen by inPlane, one of the OHIO_PLANE values 1, 2, 4 or 8.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(30)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetData([MarshalAs(UnmanagedType.Interface), In] COhioPosition inStart, [MarshalAs(UnmanagedType.Interface), In] COhioPosition inEnd, [In] OHIO_PLANE inPlane);
    }


    /// <summary>
    /// Typed event contract using the same dispatch ids, 0, 1 and 2, as IOhioScreenEvts uses for
    /// the same three events.
    /// </summary>
    [ComImport, Guid("45896AC5-BCF8-11D1-B2D3-0060080708DC"), DefaultMember("OnScreenChanged"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IOhioScreenEvents
    {
        [DispId(0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnScreenChanged([In] OHIO_UPDATE inUpdate, [MarshalAs(UnmanagedType.Interface), In] COhioPosition inStart, [MarshalAs(UnmanagedType.Interface), In] COhioPosition inEnd);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1)]
        void OnCursorMoved([MarshalAs(UnmanagedType.Interface), In] COhioPosition inNewPosition);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(2)]
        void OnSizeChanged([In] int inNewRows, [In] int inNewColumns);
    }

    [ComVisible(false)]
    public delegate void IOhioScreenEvents_OnCursorMovedEventHandler([MarshalAs(UnmanagedType.Interface), In] COhioPosition inNewPosition);

    [ComVisible(false)]
    public delegate void IOhioScreenEvents_OnScreenChangedEventHandler([In] OHIO_UPDATE inUpdate, [MarshalAs(UnmanagedType.Interface), In] COhioPosition inStart, [MarshalAs(UnmanagedType.Interface), In] COhioPosition inEnd);

    [ComVisible(false)]
    public delegate void IOhioScreenEvents_OnSizeChangedEventHandler([In] int inNewRows, [In] int inNewColumns);


    /// <summary>
    /// Pure dispinterface: calls arrive through IDispatch::Invoke by DispId, so member order does
    /// not matter but the ids do; inUpdate is the raw int behind OHIO_UPDATE, and the positions
    /// arrive as untyped IDispatch objects.
    /// </summary>
    [DefaultMember("OnScreenChanged"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FDispatchable), ComImport, Guid("564544C7-0B2E-11D5-A5BB-005004637935")]
    public interface IOhioScreenEvts
    {
        /// <summary>
        /// PreserveSig means no HRESULT-to-exception translation is applied to these calls.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime), DispId(0)]
        void OnScreenChanged(int inUpdate, [MarshalAs(UnmanagedType.IDispatch)] object inStart, [MarshalAs(UnmanagedType.IDispatch)] object inEnd);
        [DispId(1), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        void OnCursorMoved([MarshalAs(UnmanagedType.IDispatch)] object inNewPosition);
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        void OnSizeChanged(int inNewRows, int inNewColumns);
    }
}
