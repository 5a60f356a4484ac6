/*
 * Submode codes 0 to 4 for the 6530 terminal, alongside the mode values in OHIO_MODE_6530.
 */
namespace Act6530xLib
{
    public enum OHIO_SUBMODE_6530
    {
        OHIO_SUBMODE_6530_NONPROTECT = 0,
        OHIO_SUBMODE_6530_PROTECT = 1,
        OHIO_SUBMODE_6530_OSS_LM_DISABLED = 2,
        OHIO_SUBMODE_6530_OSS_VT = 3,
        OHIO_SUBMODE_6530_OSS_LM_ENABLEDD = 4
    }
}
