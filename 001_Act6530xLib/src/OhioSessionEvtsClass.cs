/*
 * Follows the same pattern as OhioScreenEvtsClass for session events: new activates the COM class
 * under its Guid, and OnSessionChanged forwards to it with the state as a raw int.
 */
namespace Act6530xLib
{
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("564544C6-0B2E-11D5-A5BB-005004637935"), TypeLibType(TypeLibTypeFlags.FCanCreate), DefaultMember("OnSessionChanged"), ClassInterface(ClassInterfaceType.None)]
    public class OhioSessionEvtsClass : IOhioSessionEvts, OhioSessionEvts
    {
        [DispId(0), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void OnSessionChanged(int inState);
    }
}
