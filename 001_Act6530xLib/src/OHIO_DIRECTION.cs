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
    /// Search direction for FindString and FindByString.
    /// </summary>
    public enum OHIO_DIRECTION
    {
        OHIO_DIRECTION_FORWARD = 0,
        OHIO_DIRECTION_BACKWARD = 1
    }
}
