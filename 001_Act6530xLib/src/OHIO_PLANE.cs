/*
 * GetData planes as single bits 1 to 8; default(OHIO_PLANE) is 0, which names no member.
 */
namespace Act6530xLib
{
    public enum OHIO_PLANE
    {
        OHIO_PLANE_TEXT = 1,
        OHIO_PLANE_COLOR = 2,
        OHIO_PLANE_FIELD = 4,
        OHIO_PLANE_EXTENDED = 8
    }
}
