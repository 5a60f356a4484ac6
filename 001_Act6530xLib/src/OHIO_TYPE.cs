namespace Act6530xLib
{
    using System.CodeDom.Compiler;
    using System.Diagnostics.CodeAnalysis;
    using System.Reflection.Emit;
    using System.Resources;
    using System.Runtime.CompilerServices;
    using System.Security;
    using System.Security.Permissions;

    /// <summary>
    /// Emulation type. This library reports 6530.
    /// </summary>
    public enum OHIO_TYPE
    {
        OHIO_TYPE_UNKNOWN = 0,
        OHIO_TYPE_3270 = 1,
        OHIO_TYPE_5250 = 2,
        OHIO_TYPE_VT = 3,
        OHIO_TYPE_6530 = 4
    }
}
