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
    /// Terminal mode that OnModeChanged reports.
    /// </summary>
    public enum OHIO_MODE_6530
    {
        OHIO_MODE_6530_CONVERSATIONAL = 0,
        OHIO_MODE_6530_BLOCK = 1,
        OHIO_MODE_6530_LOCAL = 2
    }
}
