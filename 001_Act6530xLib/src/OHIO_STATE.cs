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
    /// Connection state that OnSessionChanged reports.
    /// </summary>
    public enum OHIO_STATE
    {
        OHIO_STATE_DISCONNECTED = 0,
        OHIO_STATE_CONNECTED = 1
    }
}
