/*
 * Connection state carried by OnSessionChanged; IOhioSessionEvts sends the same values as an int.
 */
namespace Act6530xLib
{
    public enum OHIO_STATE
    {
        OHIO_STATE_DISCONNECTED = 0,
        OHIO_STATE_CONNECTED = 1
    }
}
