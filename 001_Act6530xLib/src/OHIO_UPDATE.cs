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
    /// Source of a screen change that OnScreenChanged reports.
    /// </summary>
    public enum OHIO_UPDATE
    {
        OHIO_UPDATE_HOST = 0,
        OHIO_UPDATE_CLIENT = 1,
        OHIO_UPDATE_FUNCTION_KEY = 2
    }
}
