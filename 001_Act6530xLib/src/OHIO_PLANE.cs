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
    /// Bit flags, so planes can be combined, for example TEXT|FIELD = 5.
    /// </summary>
    public enum OHIO_PLANE
    {
        OHIO_PLANE_TEXT = 1,
        OHIO_PLANE_COLOR = 2,
        OHIO_PLANE_FIELD = 4,
        OHIO_PLANE_EXTENDED = 8
    }
}
