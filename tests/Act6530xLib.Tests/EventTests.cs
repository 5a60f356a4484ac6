/*
 * The tests play the control's side through ConnectionPoint. Provider builds the runtime event
 * provider for an event interface, and adding a handler advises a sink on that point. Each test
 * then casts the stored sink to the event interface and calls it as the control would, so a
 * handler must be added before Sinks is read.
 */
using System.Linq;
using Xunit;

namespace Act6530xLib.Tests
{
    public class EventTests
    {
        [Fact]
        public void ControlEventReachesHandlerAddedThroughDefaultSourceInterface()
        {
            var control = new ConnectionPoint();
            var events = control.Provider<_DAct6530xEvents_Event>();
            string entered = null;
            events.OnCommandLineEntered += line => entered = line;

            // FindConnectionPoint stores the riid it is given, so this checks that the provider
            // asked for the events interface's GUID.
            Assert.Equal(typeof(_DAct6530xEvents).GUID, control.Interface);
            ((_DAct6530xEvents)control.Sinks.Single().Value).OnCommandLineEntered("LOGON SUPER.SUPER");
            Assert.Equal("LOGON SUPER.SUPER", entered);
        }

        [Fact]
        public void RawKeyHandlerChangesTheValuesTheControlReadsBack()
        {
            var control = new ConnectionPoint();
            var events = control.Provider<IAct6530xEvents_Event>();
            // 0x0D is 13, so after the call k, u and c read back as 13, 13 and 0, replacing 65, 65
            // and 1.
            events.IAct6530xEvents_Event_RawKey += (ref int key, ref int unicode, ref short go) => { key = 13; unicode = 0x0D; go = 0; };
            int k = 65, u = 65;
            short c = 1;

            Assert.Equal(typeof(IAct6530xEvents).GUID, control.Interface);
            ((IAct6530xEvents)control.Sinks.Single().Value).RawKey(ref k, ref u, ref c);
            Assert.Equal(new[] { 13, 13, 0 }, new[] { k, u, c });
        }

        [Fact]
        public void RemovingAHandlerUnadvisesItsOwnSinkAndAnUnknownOneNothing()
        {
            var control = new ConnectionPoint();
            var events = control.Provider<_DAct6530xEvents_Event>();
            _DAct6530xEvents_OnSelectionChangedEventHandler first = () => { }, second = () => { };
            events.OnSelectionChanged += first;
            events.OnSelectionChanged += second;

            // A new lambda is not equal to either added delegate, so nothing matches and Unadvised
            // stays empty.
            events.OnSelectionChanged -= () => { };
            Assert.Empty(control.Unadvised);
            // Each added handler got its own sink, with Advise handing out cookies 1 and 2 in
            // order. Removing second unadvises cookie 2 and leaves cookie 1.
            events.OnSelectionChanged -= second;
            Assert.Equal(new[] { 2 }, control.Unadvised);
            Assert.Equal(new[] { 1 }, control.Sinks.Keys);
        }

        [Fact]
        public void RemoveBeforeAnyAddDoesNothing()
        {
            var control = new ConnectionPoint();
            // With no handler added there is no sink to unadvise.
            control.Provider<IAct6530xEvents_Event>().IAct6530xEvents_Event_OnSelectionChanged -= () => { };
            Assert.Empty(control.Unadvised);
        }

        [Fact]
        public void OhioScreenAndOiaEventsReachTheirHandlers()
        {
            var screen = new ConnectionPoint();
            var oia = new ConnectionPoint();
            var dispatchScreen = new ConnectionPoint();
            int rows = 0, columns = 0, changes = 0;
            screen.Provider<IOhioScreenEvents_Event>().OnSizeChanged += (r, c) => { rows = r; columns = c; };
            oia.Provider<DOhioOIAEvents_Event>().OnOIAChanged += () => changes++;
            dispatchScreen.Provider<DOhioScreenEvents_Event>().OnCursorMoved += position => changes++;

            ((IOhioScreenEvents)screen.Sinks.Single().Value).OnSizeChanged(24, 80);
            ((DOhioOIAEvents)oia.Sinks.Single().Value).OnOIAChanged();
            ((DOhioScreenEvents)dispatchScreen.Sinks.Single().Value).OnCursorMoved(null);
            // changes is 2 because the OIA event and the cursor event each add one.
            Assert.Equal(new[] { 24, 80, 2 }, new[] { rows, columns, changes });
            Assert.Equal(new[] { typeof(IOhioScreenEvents).GUID, typeof(DOhioOIAEvents).GUID, typeof(DOhioScreenEvents).GUID },
                new[] { screen.Interface, oia.Interface, dispatchScreen.Interface });
        }
    }
}
