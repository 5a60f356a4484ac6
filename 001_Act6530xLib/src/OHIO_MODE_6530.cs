/*
 * The 6530 terminal mode reported by OnModeChanged, with values 0 to 2.
 */
namespace Act6530xLib
{
    public enum OHIO_MODE_6530
    {
        OHIO_MODE_6530_CONVERSATIONAL = 0,
        OHIO_MODE_6530_BLOCK = 1,
        OHIO_MODE_6530_LOCAL = 2
    }
}
