/*
 * Declares .NET event interfaces for five COM source interfaces and makes each provider class
 * implement its interface by explicit implementation. Each ComEventInterface attribute pairs a
 * source interface with a provider type. The runtime uses that pair to create the provider over
 * the COM object when a handler is added through the event interface. Every accessor below only
 * forwards to the provider's add_ or remove_ method for the same event, and that method does the
 * advising and unadvising. Because the Act6530x coclass interface inherits _DAct6530xEvents_Event,
 * events added on an Act6530x reference route to _DAct6530xEvents_EventProvider.
 */
namespace Act6530xLib
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Event interfaces: each declares the events of its source interface and names that
    /// interface and its provider, which advises a sink helper on the control's connection point.
    /// </summary>
    [ComEventInterface(typeof(DOhioOIAEvents), typeof(DOhioOIAEvents_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden), ComVisible(false)]
    public interface DOhioOIAEvents_Event
    {
        /// <summary>
        /// A single event. The sink helper raises it by calling the stored delegate with no
        /// arguments.
        /// </summary>
        event DOhioOIAEvents_OnOIAChangedEventHandler OnOIAChanged;
    }

    /// <summary>
    /// IOhioScreenEvents and DOhioScreenEvents use the same three event names, but they are
    /// separate source interfaces with separate providers and connection points. A handler added
    /// through one does not receive calls the control makes on the other.
    /// </summary>
    [ComEventInterface(typeof(IOhioScreenEvents), typeof(IOhioScreenEvents_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden), ComVisible(false)]
    public interface IOhioScreenEvents_Event
    {
        event IOhioScreenEvents_OnScreenChangedEventHandler OnScreenChanged;
        event IOhioScreenEvents_OnCursorMovedEventHandler OnCursorMoved;
        event IOhioScreenEvents_OnSizeChangedEventHandler OnSizeChanged;
    }

    [ComEventInterface(typeof(DOhioScreenEvents), typeof(DOhioScreenEvents_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden), ComVisible(false)]
    public interface DOhioScreenEvents_Event
    {
        event DOhioScreenEvents_OnScreenChangedEventHandler OnScreenChanged;
        event DOhioScreenEvents_OnCursorMovedEventHandler OnCursorMoved;
        event DOhioScreenEvents_OnSizeChangedEventHandler OnSizeChanged;
    }

    /// <summary>
    /// This is the event interface that the Act6530x coclass interface inherits, so handlers added
    /// on an Act6530x reference are advised through the _DAct6530xEvents provider.
    /// </summary>
    [ComEventInterface(typeof(_DAct6530xEvents), typeof(_DAct6530xEvents_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden), ComVisible(false)]
    public interface _DAct6530xEvents_Event
    {
        event _DAct6530xEvents_OnSelectionChangedEventHandler OnSelectionChanged;
        event _DAct6530xEvents_RawKeyEventHandler RawKey;
        event _DAct6530xEvents_OnCommandLineEnteredEventHandler OnCommandLineEntered;
    }

    /// <summary>
    /// Act6530xClass exposes these beside the same-named events of its default source interface,
    /// so they carry the interface's name in front, as the imported coclass names them.
    /// </summary>
    [ComEventInterface(typeof(IAct6530xEvents), typeof(IAct6530xEvents_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden), ComVisible(false)]
    public interface IAct6530xEvents_Event
    {
        /// <summary>
        /// Each prefixed event here is backed by the provider's unprefixed add_ and remove_
        /// methods, as the accessors further down show.
        /// </summary>
        event IAct6530xEvents_OnSelectionChangedEventHandler IAct6530xEvents_Event_OnSelectionChanged;
        event IAct6530xEvents_RawKeyEventHandler IAct6530xEvents_Event_RawKey;
        event IAct6530xEvents_OnCommandLineEnteredEventHandler IAct6530xEvents_Event_OnCommandLineEntered;
    }

    internal sealed partial class DOhioOIAEvents_EventProvider
    {
        /// <summary>
        /// An explicit implementation is reachable only through DOhioOIAEvents_Event. Code that
        /// holds the provider class calls add_OnOIAChanged and remove_OnOIAChanged directly, and
        /// both paths reach the same lock and helper list.
        /// </summary>
        event DOhioOIAEvents_OnOIAChangedEventHandler DOhioOIAEvents_Event.OnOIAChanged
        {
            add { this.add_OnOIAChanged(value); }
            remove { this.remove_OnOIAChanged(value); }
        }
    }

    internal sealed partial class IOhioScreenEvents_EventProvider
    {
        /// <summary>
        /// All three accessor pairs feed one provider instance. A cursor handler added after a
        /// screen handler therefore reuses the connection point that the first add found.
        /// </summary>
        event IOhioScreenEvents_OnScreenChangedEventHandler IOhioScreenEvents_Event.OnScreenChanged
        {
            add { this.add_OnScreenChanged(value); }
            remove { this.remove_OnScreenChanged(value); }
        }

        event IOhioScreenEvents_OnCursorMovedEventHandler IOhioScreenEvents_Event.OnCursorMoved
        {
            add { this.add_OnCursorMoved(value); }
            remove { this.remove_OnCursorMoved(value); }
        }

        event IOhioScreenEvents_OnSizeChangedEventHandler IOhioScreenEvents_Event.OnSizeChanged
        {
            add { this.add_OnSizeChanged(value); }
            remove { this.remove_OnSizeChanged(value); }
        }
    }

    internal sealed partial class DOhioScreenEvents_EventProvider
    {
        /// <summary>
        /// The forwarding is the same as in the IOhioScreenEvents provider, but the methods reached
        /// here look up and use the DOhioScreenEvents connection point.
        /// </summary>
        event DOhioScreenEvents_OnScreenChangedEventHandler DOhioScreenEvents_Event.OnScreenChanged
        {
            add { this.add_OnScreenChanged(value); }
            remove { this.remove_OnScreenChanged(value); }
        }

        event DOhioScreenEvents_OnCursorMovedEventHandler DOhioScreenEvents_Event.OnCursorMoved
        {
            add { this.add_OnCursorMoved(value); }
            remove { this.remove_OnCursorMoved(value); }
        }

        event DOhioScreenEvents_OnSizeChangedEventHandler DOhioScreenEvents_Event.OnSizeChanged
        {
            add { this.add_OnSizeChanged(value); }
            remove { this.remove_OnSizeChanged(value); }
        }
    }

    internal sealed partial class _DAct6530xEvents_EventProvider
    {
        /// <summary>
        /// The accessors raise nothing themselves. Events arrive later, when the control calls the
        /// sink helpers that these adds advised.
        /// </summary>
        event _DAct6530xEvents_OnSelectionChangedEventHandler _DAct6530xEvents_Event.OnSelectionChanged
        {
            add { this.add_OnSelectionChanged(value); }
            remove { this.remove_OnSelectionChanged(value); }
        }

        event _DAct6530xEvents_RawKeyEventHandler _DAct6530xEvents_Event.RawKey
        {
            add { this.add_RawKey(value); }
            remove { this.remove_RawKey(value); }
        }

        event _DAct6530xEvents_OnCommandLineEnteredEventHandler _DAct6530xEvents_Event.OnCommandLineEntered
        {
            add { this.add_OnCommandLineEntered(value); }
            remove { this.remove_OnCommandLineEntered(value); }
        }
    }

    internal sealed partial class IAct6530xEvents_EventProvider
    {
        /// <summary>
        /// The prefixed events map onto unprefixed provider methods. A handler added with
        /// add_OnSelectionChanged and one added through this event share the same helper list, and
        /// either path can remove the other's handler by delegate equality.
        /// </summary>
        event IAct6530xEvents_OnSelectionChangedEventHandler IAct6530xEvents_Event.IAct6530xEvents_Event_OnSelectionChanged
        {
            add { this.add_OnSelectionChanged(value); }
            remove { this.remove_OnSelectionChanged(value); }
        }

        event IAct6530xEvents_RawKeyEventHandler IAct6530xEvents_Event.IAct6530xEvents_Event_RawKey
        {
            add { this.add_RawKey(value); }
            remove { this.remove_RawKey(value); }
        }

        event IAct6530xEvents_OnCommandLineEnteredEventHandler IAct6530xEvents_Event.IAct6530xEvents_Event_OnCommandLineEntered
        {
            add { this.add_OnCommandLineEntered(value); }
            remove { this.remove_OnCommandLineEntered(value); }
        }
    }
}
