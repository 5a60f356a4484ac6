/*
 * Terminal kind codes, where 0 is unknown and 6530 is 4.
 */
namespace Act6530xLib
{
    public enum OHIO_TYPE
    {
        OHIO_TYPE_UNKNOWN = 0,
        OHIO_TYPE_3270 = 1,
        OHIO_TYPE_5250 = 2,
        OHIO_TYPE_VT = 3,
        OHIO_TYPE_6530 = 4
    }
}
