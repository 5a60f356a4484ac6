/*
 * APP and MYJOB share value 1, so they compare equal and either name may print.
 */
namespace Act6530xLib
{
    public enum OHIO_OWNER
    {
        OHIO_OWNER_UNKNOWN = 0,
        OHIO_OWNER_APP = 1,
        OHIO_OWNER_MYJOB = 1,
        OHIO_OWNER_NVT = 2,
        OHIO_OWNER_UNOWNED = 3,
        OHIO_OWNER_SSCP = 4
    }
}
