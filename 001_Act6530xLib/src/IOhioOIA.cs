/*
 * Declares the dual interface for an OIA object and an outgoing event interface whose single
 * OnOIAChanged notification carries no arguments, so a handler must read any state elsewhere.
 */
namespace Act6530xLib
{
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("25BEAEF2-B795-11D1-B2D1-0060080708DC"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IOhioOIA : IOhio
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x5f)]
        [return: MarshalAs(UnmanagedType.Interface)]
        COhioPosition CreateOhioPosition([In] int inRow, [In] int inCol);
    }


    [ComImport, Guid("45896ACE-BCF8-11D1-B2D3-0060080708DC"), DefaultMember("OnOIAChanged"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IOhioOIAEvents
    {
        [DispId(0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnOIAChanged();
    }

    /// <summary>
    /// Delegate with the same empty signature as OnOIAChanged; ComVisible(false) keeps it off the
    /// COM-visible surface.
    /// </summary>
    [ComVisible(false)]
    public delegate void IOhioOIAEvents_OnOIAChangedEventHandler();
}
