/*
 * Creatable COM class for the screen dispinterface: constructing it with new activates the COM
 * class registered under its Guid, and the runtime implements each extern method by forwarding the
 * call to that COM object. ClassInterface None means no extra class interface is exposed, so its
 * members are reached through IOhioScreenEvts or OhioScreenEvts.
 */
namespace Act6530xLib
{
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("564544C9-0B2E-11D5-A5BB-005004637935"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), DefaultMember("OnScreenChanged")]
    public class OhioScreenEvtsClass : IOhioScreenEvts, OhioScreenEvts
    {
        [DispId(0), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void OnScreenChanged(int inUpdate, [MarshalAs(UnmanagedType.IDispatch)] object inStart, [MarshalAs(UnmanagedType.IDispatch)] object inEnd);
        [DispId(1), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void OnCursorMoved([MarshalAs(UnmanagedType.IDispatch)] object inNewPosition);
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void OnSizeChanged(int inNewRows, int inNewColumns);
    }
}
