/*
 * COM interop declaration for the object that opens sessions from a configuration resource and a
 * session name, handing back COhioSession wrappers, and closes them again.
 */
namespace Act6530xLib
{
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;


    [ComImport, Guid("25BEAF00-B795-11D1-B2D1-0060080708DC"), DefaultMember("Sessions"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IOhioManager : IOhio
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x5f)]
        [return: MarshalAs(UnmanagedType.Interface)]
        COhioPosition CreateOhioPosition([In] int inRow, [In] int inCol);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        COhioSession OpenSession([MarshalAs(UnmanagedType.BStr), In] string inConfigResource, [MarshalAs(UnmanagedType.BStr), In] string inSessionName);
        /// <summary>
        /// The session is sent as a VARIANT (UnmanagedType.Struct), so the parameter is typed
        /// object rather than COhioSession, and the compiler does not check what is passed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(3)]
        void CloseSession([MarshalAs(UnmanagedType.Struct), In] object inSession);
    }
}
