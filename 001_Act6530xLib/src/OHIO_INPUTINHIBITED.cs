/*
 * Reasons input may be blocked, numbered 0 to 5, where 0 means not inhibited and 5 means other.
 */
namespace Act6530xLib
{
    public enum OHIO_INPUTINHIBITED
    {
        OHIO_INPUTINHIBITED_NOTINHIBITED = 0,
        OHIO_INPUTINHIBITED_SYSTEM_WAIT = 1,
        OHIO_INPUTINHIBITED_COMMCHECK = 2,
        OHIO_INPUTINHIBITED_PROGCHECK = 3,
        OHIO_INPUTINHIBITED_MACHINECHECK = 4,
        OHIO_INPUTINHIBITED_OTHER = 5
    }
}
