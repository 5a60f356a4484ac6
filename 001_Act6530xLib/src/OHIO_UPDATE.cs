/*
 * Origin of a screen update, given as the first argument of OnScreenChanged: host 0, client 1,
 * function key 2.
 */
namespace Act6530xLib
{
    public enum OHIO_UPDATE
    {
        OHIO_UPDATE_HOST = 0,
        OHIO_UPDATE_CLIENT = 1,
        OHIO_UPDATE_FUNCTION_KEY = 2
    }
}
