/*
 * Search direction passed to FindString and FindByString; forward is 0, backward is 1.
 */
namespace Act6530xLib
{
    public enum OHIO_DIRECTION
    {
        OHIO_DIRECTION_FORWARD = 0,
        OHIO_DIRECTION_BACKWARD = 1
    }
}
