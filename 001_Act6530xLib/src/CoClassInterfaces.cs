namespace Act6530xLib
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Coclass interfaces: each carries the GUID of its default interface, as an imported type
    /// library declares them, and where the library has a class for it, names that class.
    /// </summary>
    [ComImport, Guid("25BEAEFC-B795-11D1-B2D1-0060080708DC")]
    public interface COhioPosition : IOhioPosition
    {
    }

    [ComImport, Guid("25BEAEF4-B795-11D1-B2D1-0060080708DC")]
    public interface COhioField : IOhioField
    {
    }

    [ComImport, Guid("25BEAEF6-B795-11D1-B2D1-0060080708DC")]
    public interface COhioSession : IOhioSession
    {
    }

    [ComImport, Guid("F086DE80-0A65-11D5-A5BA-005004637935"), CoClass(typeof(Act6530xClass))]
    public interface Act6530x : IAct6530x, _DAct6530xEvents_Event
    {
    }

    [ComImport, Guid("564544C7-0B2E-11D5-A5BB-005004637935"), CoClass(typeof(OhioScreenEvtsClass))]
    public interface OhioScreenEvts : IOhioScreenEvts
    {
    }

    [ComImport, Guid("564544C4-0B2E-11D5-A5BB-005004637935"), CoClass(typeof(OhioSessionEvtsClass))]
    public interface OhioSessionEvts : IOhioSessionEvts
    {
    }
}
