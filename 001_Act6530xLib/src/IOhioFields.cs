/*
 * COM interop declaration for a collection object: calls go through a runtime-callable wrapper to
 * the COM implementation, which can be refreshed, searched by screen position or by text, and
 * enumerated with foreach.
 */
namespace Act6530xLib
{
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;


    /// <summary>
    /// With no InterfaceType attribute the runtime treats this interface as dual, and declaration
    /// order fixes the vtable slots, so reordering or inserting members breaks early-bound calls.
    /// </summary>
    [ComImport, Guid("25BEAEFA-B795-11D1-B2D1-0060080708DC"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IOhioFields : IOhio, IEnumerable
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x5f)]
        [return: MarshalAs(UnmanagedType.Interface)]
        COhioPosition CreateOhioPosition([In] int inRow, [In] int inCol);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(10)]
        void Refresh();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(20)]
        [return: MarshalAs(UnmanagedType.Interface)]
        COhioField FindByPosition([MarshalAs(UnmanagedType.Interface), In] COhioPosition inPosition);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x15)]
        [return: MarshalAs(UnmanagedType.Interface)]
        COhioField FindByString([MarshalAs(UnmanagedType.BStr), In] string inString, [MarshalAs(UnmanagedType.Interface), In] COhioPosition inStart, [In] int inLen, [In] OHIO_DIRECTION inDir, [In] bool inIgnoreCase);
        /// <summary>
        /// DispId -4 is the standard COM new-enum id; the custom marshaler wraps the returned
        /// IEnumVARIANT as an IEnumerator, so foreach over this interface works.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-4), TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        IEnumerator GetEnumerator();
    }
}
