/*
 * Connects COM connection points to .NET delegates for five source interfaces, each served by a
 * sink helper class and a provider class. A provider is built over the COM object as its
 * connection point container. On the first add it asks the container for the point that matches
 * its source interface and creates an empty helper list. Each add creates a helper, advises it on
 * the point, stores the cookie and handler in it and appends it to the list, and the control then
 * calls the helper, which forwards to the handler. Each remove finds the first helper whose
 * delegate for that event equals the handler, unadvises it by cookie, and releases the point once
 * the list is empty.
 */
namespace Act6530xLib {
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// This is the object given to Advise. It implements DOhioOIAEvents, so the control calls
    /// OnOIAChanged on it directly, and ClassInterfaceType.None leaves that interface as the one it
    /// exposes to COM. A helper carries one handler and one cookie, and the provider keeps it in
    /// its list from Advise until the matching remove.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class DOhioOIAEvents_SinkHelper : DOhioOIAEvents {
        
        /// <summary>
        /// add_OnOIAChanged sets this field once, just after Advise, and remove_OnOIAChanged reads
        /// it to find the helper. It is public, so the provider writes it directly.
        /// </summary>
        public DOhioOIAEvents_OnOIAChangedEventHandler m_OnOIAChangedDelegate;
        
        // Keep track of the connection cookie
        public int m_dwCookie;
        
        /// <summary>
        /// An event with no handler set on this helper is silently ignored.
        /// </summary>
        public void OnOIAChanged() {
            if ((this.m_OnOIAChangedDelegate != null)) {
                this.m_OnOIAChangedDelegate();
            }
        }

		/// <summary>
		/// The constructor is internal, so code outside this assembly cannot create helpers. A
		/// provider creates one per add.
		/// </summary>
		internal DOhioOIAEvents_SinkHelper()
        {
            // The cookie stays 0 until Advise fills it in. A remove keyed on an unset cookie would
            // therefore pass 0 to Unadvise.
            this.m_dwCookie = 0;
            this.m_OnOIAChangedDelegate = null;
        }
    }

    internal sealed partial class DOhioOIAEvents_EventProvider : DOhioOIAEvents_Event, IDisposable {
        
        /// <summary>
        /// The constructor sets this field, and nothing replaces or releases it here. Every Init,
        /// including one that runs after the point was released, asks this same container.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// Holds the advised helpers in the order they were added. It is the only managed record of
        /// their cookies, so remove can unadvise only a helper that is still in this list.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// This is the point Init found for DOhioOIAEvents. It is non-null from a successful Init
        /// until the remove that empties the list, which releases it with Marshal.ReleaseComObject
        /// and sets it to null.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Only the add method calls Init, inside its lock, and only when the point is null.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint tempConnectionPoint = null;
            // typeof(...).GUID gives the IID declared on the source interface, which is the key
            // the container uses to pick the point.
            System.Guid tmpGUID = typeof(DOhioOIAEvents).GUID;
            // FindConnectionPoint gets the source interface's GUID. If the container does not
            // expose that point, the call fails and the add fails with it. In that case the point
            // stays null, and the next add retries.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref tmpGUID, out tempConnectionPoint);
            this.m_ConnectionPoint = tempConnectionPoint;
            // Init always replaces the list. It runs only while the point is null, and at those
            // times the list is null or was never created, so no helper is lost.
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Example: add_OnOIAChanged(h1) then add_OnOIAChanged(h2) leave two helpers with cookies
        /// c1 and c2 on one point. When the control calls both sinks for one change, h1 and h2 run
        /// once each. Adding h1 a second time makes a third helper, and h1 then runs twice per
        /// change.
        /// </summary>
        public void add_OnOIAChanged(DOhioOIAEvents_OnOIAChangedEventHandler handler) {
            // Every add and remove locks on the provider instance. This keeps Init, the list and
            // the connection point consistent across threads. Code elsewhere that locks on the
            // same object joins this lock.
            lock (this) {
                // The connection point is looked up lazily on the first add, and again on the
                // first add after the last remove released it. While the point is null, the list
                // is also null.
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                // Each add makes its own helper with its own Advise cookie. The control therefore
                // holds one connection per subscribed handler, not one per provider.
                DOhioOIAEvents_SinkHelper helper = new DOhioOIAEvents_SinkHelper();
                int cookie = 0;
                // Advise runs before the helper is stored or given its delegate. If Advise throws,
                // nothing is added and the provider is left as it was. An event the control fires
                // between Advise and the delegate assignment reaches a helper whose delegate is
                // still null, and the helper drops it.
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnOIAChangedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
        }
        
        /// <summary>
        /// Example: with helpers for h1 and h2, remove_OnOIAChanged(h2) reads cnt as 2. Index 0
        /// holds h1 and does not match. Index 1 matches, so that helper leaves the list and cookie
        /// c2 is unadvised. Since cnt was 2, the point and list stay for h1, and a later remove of
        /// h1 reads cnt as 1 and releases the point.
        /// </summary>
        public void remove_OnOIAChanged(DOhioOIAEvents_OnOIAChangedEventHandler handler) {
            lock (this) {
                // The list is null before the first add and again after the last helper is
                // removed. A remove at those times does nothing.
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int cnt = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (
                ; (index < cnt); 
                index = (index + 1)) {
                    DOhioOIAEvents_SinkHelper helper = ((DOhioOIAEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    // The match uses delegate equality: same target and method, or the same
                    // invocation list for multicast delegates. A handler that was never added
                    // matches nothing and the call does nothing. A helper made for another event
                    // on this interface holds null here and is skipped.
                    if (((helper.m_OnOIAChangedDelegate != null) 
                                && helper.m_OnOIAChangedDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        // Unadvise runs after the helper has left the list. If Unadvise throws,
                        // the list and the connection point disagree: the control may keep calling
                        // a helper that can no longer be found for removal.
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        // cnt is the count read before RemoveAt, so cnt == 1 means the list is now
                        // empty. Only then is the connection point released and both fields set to
                        // null, so the next add runs Init and looks the point up again.
                        if ((cnt == 1)) {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            // Setting the list to null makes a later remove return at once, until
                            // an add runs Init and creates a fresh list.
                            this.m_aEventSinkHelpers = null;
                        }
                        // Only the first matching helper is removed. A handler added twice was
                        // advised twice and has to be removed twice. The break also matters
                        // because the loop bound cnt does not shrink after RemoveAt.
                        break;
                    }
                }
            }
        }
		/// <summary>
		/// Expects the COM object that sources the events. The provider keeps it for every later
		/// Init.
		/// </summary>
		public DOhioOIAEvents_EventProvider(object container)
		{
            // The cast throws InvalidCastException at construction if the container object does
            // not implement IConnectionPointContainer. Nothing is looked up until the first add.
            this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(container));
        }

		public void Dispose() {
            // Dispose invokes the Finalize found on System.Object through reflection, then
            // suppresses finalization. It does not unadvise any sink or release the connection
            // point, so handlers that were never removed stay connected after Dispose.
            typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
            GC.SuppressFinalize(this);
        }
    }

    /// <summary>
    /// One helper class serves all three IOhioScreenEvents callbacks, but each helper gets only the
    /// delegate for the event its add was for. A callback whose field is null on this helper
    /// returns without effect.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class IOhioScreenEvents_SinkHelper : IOhioScreenEvents {
        
        /// <summary>
        /// The provider sets exactly one of these three fields, according to which add created the
        /// helper. Each remove method compares only the field for its own event.
        /// </summary>
        public IOhioScreenEvents_OnScreenChangedEventHandler m_OnScreenChangedDelegate;
        
        public IOhioScreenEvents_OnCursorMovedEventHandler m_OnCursorMovedDelegate;
        
        public IOhioScreenEvents_OnSizeChangedEventHandler m_OnSizeChangedDelegate;
        
        // Keep track of the connection cookie
        public int m_dwCookie;
        
        /// <summary>
        /// The update, start and end arguments are passed to the handler as received, with no
        /// check or copy.
        /// </summary>
        public void OnScreenChanged(OHIO_UPDATE inUpdate, COhioPosition inStart, COhioPosition inEnd) {
            if ((this.m_OnScreenChangedDelegate != null)) {
                this.m_OnScreenChangedDelegate(inUpdate, inStart, inEnd);
            }
        }
        
        /// <summary>
        /// The position object goes to the handler as received. A null from the control reaches the
        /// handler as null.
        /// </summary>
        public void OnCursorMoved(COhioPosition position) {
            if ((this.m_OnCursorMovedDelegate != null)) {
                this.m_OnCursorMovedDelegate(position);
            }
        }
        
        /// <summary>
        /// Rows and Columns are passed on exactly as the control sends them. No range or zero check
        /// is made here.
        /// </summary>
        public void OnSizeChanged(int Rows, int Columns) {
            if ((this.m_OnSizeChangedDelegate != null)) {
                this.m_OnSizeChangedDelegate(Rows, Columns);
            }
        }

		/// <summary>
		/// All three delegates start null, so a new helper ignores every callback until its
		/// provider assigns one.
		/// </summary>
		internal IOhioScreenEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_OnScreenChangedDelegate = null;
            this.m_OnCursorMovedDelegate = null;
            this.m_OnSizeChangedDelegate = null;
        }
    }

    internal sealed partial class IOhioScreenEvents_EventProvider : IOhioScreenEvents_Event, IDisposable {
        
        /// <summary>
        /// These fields have the same roles and lifetimes as in the OIA provider, but here one
        /// point and one list serve screen, cursor and size handlers together.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Looks up the IOhioScreenEvents point. Any of the three add methods may be the one that
        /// runs it.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint tempConnectionPoint = null;
            System.Guid tmpGUID = typeof(IOhioScreenEvents).GUID;
            this.m_ConnectionPointContainer.FindConnectionPoint(ref tmpGUID, out tempConnectionPoint);
            this.m_ConnectionPoint = tempConnectionPoint;
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        public void add_OnScreenChanged(IOhioScreenEvents_OnScreenChangedEventHandler handler) {
            // This is the same lazy set-up, one-helper-per-add and locking scheme as in the OIA
            // provider above. All three screen events share one connection point and one list.
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                IOhioScreenEvents_SinkHelper helper = new IOhioScreenEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnScreenChangedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
        }
        
        /// <summary>
        /// Example: with helpers [S for screen, C for cursor], remove_OnScreenChanged(S) reads cnt
        /// as 2, matches at index 0, removes and unadvises S, and keeps the point because cnt is
        /// not 1. A second remove_OnScreenChanged(S) reads cnt as 1 and finds only C, whose screen
        /// field is null, so nothing changes and the point stays for C.
        /// </summary>
        public void remove_OnScreenChanged(IOhioScreenEvents_OnScreenChangedEventHandler handler) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int cnt = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (
                ; (index < cnt); 
                index = (index + 1)) {
                    IOhioScreenEvents_SinkHelper helper = ((IOhioScreenEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    if (((helper.m_OnScreenChangedDelegate != null) 
                                && helper.m_OnScreenChangedDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        // The list is shared by the three screen events. The point is released
                        // only when the last helper of any kind is removed, not when the last
                        // handler of this one event goes.
                        if ((cnt == 1)) {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// This method differs from add_OnScreenChanged only in the field it sets on the new
        /// helper. If a screen handler was added first, the point already exists and Init is
        /// skipped.
        /// </summary>
        public void add_OnCursorMoved(IOhioScreenEvents_OnCursorMovedEventHandler handler) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                IOhioScreenEvents_SinkHelper helper = new IOhioScreenEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnCursorMovedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
        }
        
        /// <summary>
        /// Example: with helpers [S, C], remove_OnCursorMoved(C) reads cnt as 2. Index 0 is S,
        /// whose cursor field is null, so it is passed over. Index 1 matches, so C is removed and
        /// unadvised, and the point stays for S.
        /// </summary>
        public void remove_OnCursorMoved(IOhioScreenEvents_OnCursorMovedEventHandler handler) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int cnt = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (
                ; (index < cnt); 
                index = (index + 1)) {
                    IOhioScreenEvents_SinkHelper helper = ((IOhioScreenEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    if (((helper.m_OnCursorMovedDelegate != null) 
                                && helper.m_OnCursorMovedDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        // Example: after S is gone, the list holds C alone.
                        // remove_OnCursorMoved(C) then reads cnt as 1, the point is released, and
                        // the next add of any of the three events runs Init again.
                        if ((cnt == 1)) {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// The size handler gets Rows and Columns from its own helper. Screen and cursor helpers on
        /// the same point have a null size field, so they ignore the size callback.
        /// </summary>
        public void add_OnSizeChanged(IOhioScreenEvents_OnSizeChangedEventHandler handler) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                IOhioScreenEvents_SinkHelper helper = new IOhioScreenEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnSizeChangedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
        }
        
        /// <summary>
        /// This method matches only helpers whose size field equals the handler. A delegate added
        /// through add_OnCursorMoved is not found here, because its helper's size field is null.
        /// </summary>
        public void remove_OnSizeChanged(IOhioScreenEvents_OnSizeChangedEventHandler handler) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int cnt = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (
                ; (index < cnt); 
                index = (index + 1)) {
                    IOhioScreenEvents_SinkHelper helper = ((IOhioScreenEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    if (((helper.m_OnSizeChangedDelegate != null) 
                                && helper.m_OnSizeChangedDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((cnt == 1)) {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
		/// <summary>
		/// The container contract is the same as in the OIA provider. One provider instance handles
		/// all three screen events of the container it was built over.
		/// </summary>
		public IOhioScreenEvents_EventProvider(object container)
		{
            this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(container));
        }

		public void Dispose() {
            typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
            GC.SuppressFinalize(this);
        }
    }

    /// <summary>
    /// Sink for IAct6530xEvents. The provider behind the prefixed events of IAct6530xEvents_Event
    /// creates one of these per added handler, and each carries one of the three delegates.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class IAct6530xEvents_SinkHelper : IAct6530xEvents {
        
        public IAct6530xEvents_OnSelectionChangedEventHandler m_OnSelectionChangedDelegate;
        
        public IAct6530xEvents_RawKeyEventHandler m_RawKeyDelegate;
        
        public IAct6530xEvents_OnCommandLineEnteredEventHandler m_OnCommandLineEnteredDelegate;
        
        // Keep track of the connection cookie
        public int m_dwCookie;
        
        public void OnSelectionChanged() {
            if ((this.m_OnSelectionChangedDelegate != null)) {
                this.m_OnSelectionChangedDelegate();
            }
        }
        
        /// <summary>
        /// The three values are passed by reference, so changes the handler makes are returned to
        /// the control through the ref parameters. With no handler set, they go back unchanged.
        /// </summary>
        public void RawKey(ref int piKey, ref int piUnicode, ref short psContinue) {
            if ((this.m_RawKeyDelegate != null)) {
                // A multicast handler runs its targets in order on the same references. Each
                // target sees what the one before it wrote, and the control reads the last values
                // written.
                this.m_RawKeyDelegate(ref piKey, ref piUnicode, ref psContinue);
            }
        }
        
        /// <summary>
        /// The command line goes to the handler as received. A null from the control is passed on
        /// as null.
        /// </summary>
        public void OnCommandLineEntered(string inCommandLine) {
            if ((this.m_OnCommandLineEnteredDelegate != null)) {
                this.m_OnCommandLineEnteredDelegate(inCommandLine);
            }
        }

		internal IAct6530xEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_OnSelectionChangedDelegate = null;
            this.m_RawKeyDelegate = null;
            this.m_OnCommandLineEnteredDelegate = null;
        }
    }

    internal sealed partial class IAct6530xEvents_EventProvider : IAct6530xEvents_Event, IDisposable {
        
        /// <summary>
        /// These fields have the same roles as in the other providers. The point is looked up under
        /// a different GUID from the one the _DAct6530xEvents provider uses, so the two providers
        /// keep separate points and lists.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
        
        private void Init() {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint tempConnectionPoint = null;
            System.Guid tmpGUID = typeof(IAct6530xEvents).GUID;
            this.m_ConnectionPointContainer.FindConnectionPoint(ref tmpGUID, out tempConnectionPoint);
            this.m_ConnectionPoint = tempConnectionPoint;
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// This method is reached through IAct6530xEvents_Event_OnSelectionChanged or called
        /// directly. Either way it runs under the same lock and adds one helper.
        /// </summary>
        public void add_OnSelectionChanged(IAct6530xEvents_OnSelectionChangedEventHandler handler) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                IAct6530xEvents_SinkHelper helper = new IAct6530xEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnSelectionChangedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
        }
        
        /// <summary>
        /// Example: with helpers [K for raw key, S for selection], remove_OnSelectionChanged(S)
        /// passes over K at index 0 because its selection field is null. It removes S at index 1
        /// and unadvises it, and it keeps the point because cnt was 2.
        /// </summary>
        public void remove_OnSelectionChanged(IAct6530xEvents_OnSelectionChangedEventHandler handler) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int cnt = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (
                ; (index < cnt); 
                index = (index + 1)) {
                    IAct6530xEvents_SinkHelper helper = ((IAct6530xEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    if (((helper.m_OnSelectionChangedDelegate != null) 
                                && helper.m_OnSelectionChangedDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        // Selection, raw-key and command-line handlers share this list. The point
                        // is released only once all of them have been removed.
                        if ((cnt == 1)) {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Each add_RawKey makes another helper. Two raw-key handlers are therefore two separate
        /// sinks with two cookies, not one multicast delegate on a single sink.
        /// </summary>
        public void add_RawKey(IAct6530xEvents_RawKeyEventHandler handler) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                IAct6530xEvents_SinkHelper helper = new IAct6530xEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_RawKeyDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
        }
        
        /// <summary>
        /// Example: three adds of the same raw-key handler k give three helpers. Each
        /// remove_RawKey(k) takes out only the first one still in the list, so after two removes
        /// one helper is still advised and k still runs.
        /// </summary>
        public void remove_RawKey(IAct6530xEvents_RawKeyEventHandler handler) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int cnt = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (
                ; (index < cnt); 
                index = (index + 1)) {
                    IAct6530xEvents_SinkHelper helper = ((IAct6530xEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    if (((helper.m_RawKeyDelegate != null) 
                                && helper.m_RawKeyDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((cnt == 1)) {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// The steps are the same as in add_RawKey, but the command-line field is set instead.
        /// </summary>
        public void add_OnCommandLineEntered(IAct6530xEvents_OnCommandLineEnteredEventHandler handler) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                IAct6530xEvents_SinkHelper helper = new IAct6530xEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnCommandLineEnteredDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
        }
        
        /// <summary>
        /// Example: with one command-line helper and nothing else in the list, cnt is 1, so this
        /// remove also releases the point. A later add of any of the three events looks the point
        /// up again.
        /// </summary>
        public void remove_OnCommandLineEntered(IAct6530xEvents_OnCommandLineEnteredEventHandler handler) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int cnt = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (
                ; (index < cnt); 
                index = (index + 1)) {
                    IAct6530xEvents_SinkHelper helper = ((IAct6530xEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    if (((helper.m_OnCommandLineEnteredDelegate != null) 
                                && helper.m_OnCommandLineEnteredDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((cnt == 1)) {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
		public IAct6530xEvents_EventProvider(object container)
		{
            this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(container));
        }

		public void Dispose() {
            typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
            GC.SuppressFinalize(this);
        }
    }

    /// <summary>
    /// This helper has the same shape as the IOhioScreenEvents helper but implements
    /// DOhioScreenEvents. Only its own provider advises it, on the DOhioScreenEvents point.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class DOhioScreenEvents_SinkHelper : DOhioScreenEvents {
        
        public DOhioScreenEvents_OnScreenChangedEventHandler m_OnScreenChangedDelegate;
        
        public DOhioScreenEvents_OnCursorMovedEventHandler m_OnCursorMovedDelegate;
        
        public DOhioScreenEvents_OnSizeChangedEventHandler m_OnSizeChangedDelegate;
        
        // Keep track of the connection cookie
        public int m_dwCookie;
        
        /// <summary>
        /// The update kind and both positions pass straight to the handler, with no check and no
        /// copy.
        /// </summary>
        public void OnScreenChanged(OHIO_UPDATE inUpdate, COhioPosition inStart, COhioPosition inEnd) {
            if ((this.m_OnScreenChangedDelegate != null)) {
                this.m_OnScreenChangedDelegate(inUpdate, inStart, inEnd);
            }
        }
        
        public void OnCursorMoved(COhioPosition position) {
            if ((this.m_OnCursorMovedDelegate != null)) {
                this.m_OnCursorMovedDelegate(position);
            }
        }
        
        public void OnSizeChanged(int Rows, int Columns) {
            if ((this.m_OnSizeChangedDelegate != null)) {
                this.m_OnSizeChangedDelegate(Rows, Columns);
            }
        }

		internal DOhioScreenEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_OnScreenChangedDelegate = null;
            this.m_OnCursorMovedDelegate = null;
            this.m_OnSizeChangedDelegate = null;
        }
    }

    internal sealed partial class DOhioScreenEvents_EventProvider : DOhioScreenEvents_Event, IDisposable {
        
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
        
        private void Init() {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint tempConnectionPoint = null;
            // This connection point is separate from the IOhioScreenEvents one. A handler added
            // here must also be removed through this provider.
            System.Guid tmpGUID = typeof(DOhioScreenEvents).GUID;
            this.m_ConnectionPointContainer.FindConnectionPoint(ref tmpGUID, out tempConnectionPoint);
            this.m_ConnectionPoint = tempConnectionPoint;
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Adds one helper on the DOhioScreenEvents point. The lock belongs to this provider and is
        /// separate from the IOhioScreenEvents provider's lock, so the two providers can change
        /// their lists at the same time.
        /// </summary>
        public void add_OnScreenChanged(DOhioScreenEvents_OnScreenChangedEventHandler handler) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                DOhioScreenEvents_SinkHelper helper = new DOhioScreenEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnScreenChangedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
        }
        
        /// <summary>
        /// Example: with helpers [S1, S2] for two screen handlers, remove_OnScreenChanged(s2)
        /// passes over S1 at index 0, removes and unadvises S2 at index 1, and keeps the point
        /// because cnt was 2.
        /// </summary>
        public void remove_OnScreenChanged(DOhioScreenEvents_OnScreenChangedEventHandler handler) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int cnt = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (
                ; (index < cnt); 
                index = (index + 1)) {
                    DOhioScreenEvents_SinkHelper helper = ((DOhioScreenEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    if (((helper.m_OnScreenChangedDelegate != null) 
                                && helper.m_OnScreenChangedDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        // Cursor, size and screen handlers on this provider share one list. The
                        // point is released only when the last of them is removed.
                        if ((cnt == 1)) {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Works like add_OnScreenChanged here, with the cursor field set. Init runs only if this
        /// provider's point is null.
        /// </summary>
        public void add_OnCursorMoved(DOhioScreenEvents_OnCursorMovedEventHandler handler) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                DOhioScreenEvents_SinkHelper helper = new DOhioScreenEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnCursorMovedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
        }
        
        /// <summary>
        /// A null handler matches nothing, because Equals(null) is false for every stored delegate.
        /// remove_OnCursorMoved(null) therefore leaves the list and the point as they were.
        /// </summary>
        public void remove_OnCursorMoved(DOhioScreenEvents_OnCursorMovedEventHandler handler) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int cnt = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (
                ; (index < cnt); 
                index = (index + 1)) {
                    DOhioScreenEvents_SinkHelper helper = ((DOhioScreenEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    if (((helper.m_OnCursorMovedDelegate != null) 
                                && helper.m_OnCursorMovedDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((cnt == 1)) {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// A size handler needs its own helper even when a screen or cursor helper is already
        /// advised, because each helper holds only one delegate.
        /// </summary>
        public void add_OnSizeChanged(DOhioScreenEvents_OnSizeChangedEventHandler handler) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                DOhioScreenEvents_SinkHelper helper = new DOhioScreenEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnSizeChangedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
        }
        
        /// <summary>
        /// Example: with list [S, C, Z], remove_OnSizeChanged(z) reads cnt as 3. Indices 0 and 1
        /// have null size fields. Index 2 matches, so Z is removed and unadvised, and S and C stay
        /// on the point.
        /// </summary>
        public void remove_OnSizeChanged(DOhioScreenEvents_OnSizeChangedEventHandler handler) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int cnt = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (
                ; (index < cnt); 
                index = (index + 1)) {
                    DOhioScreenEvents_SinkHelper helper = ((DOhioScreenEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    if (((helper.m_OnSizeChangedDelegate != null) 
                                && helper.m_OnSizeChangedDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((cnt == 1)) {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
		public DOhioScreenEvents_EventProvider(object container)
		{
            this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(container));
        }

		public void Dispose() {
            typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
            GC.SuppressFinalize(this);
        }
    }
    /// <summary>
    /// Sink for _DAct6530xEvents, the source interface behind the events on the Act6530x coclass
    /// interface. Its three methods forward the same way as those of the IAct6530xEvents helper.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _DAct6530xEvents_SinkHelper : _DAct6530xEvents {
        
        public _DAct6530xEvents_OnSelectionChangedEventHandler m_OnSelectionChangedDelegate;
        
        public _DAct6530xEvents_RawKeyEventHandler m_RawKeyDelegate;
        
        public _DAct6530xEvents_OnCommandLineEnteredEventHandler m_OnCommandLineEnteredDelegate;
        
        /// <summary>
        /// Holds the cookie returned by Advise. Remove passes it to Unadvise, so exactly this
        /// helper is disconnected.
        /// </summary>
        public int m_dwCookie;
        
        public void OnSelectionChanged() {
            if ((this.m_OnSelectionChangedDelegate != null)) {
                this.m_OnSelectionChangedDelegate();
            }
        }
        
        /// <summary>
        /// The handler writes back through the references it receives, so its last assignments to
        /// piKey, piUnicode and psContinue are what return to the control.
        /// </summary>
        public void RawKey(ref int piKey, ref int piUnicode, ref short psContinue) {
            if ((this.m_RawKeyDelegate != null)) {
                this.m_RawKeyDelegate(ref piKey, ref piUnicode, ref psContinue);
            }
        }
        
        public void OnCommandLineEntered(string inCommandLine) {
            if ((this.m_OnCommandLineEnteredDelegate != null)) {
                this.m_OnCommandLineEnteredDelegate(inCommandLine);
            }
        }

		internal _DAct6530xEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_OnSelectionChangedDelegate = null;
            this.m_RawKeyDelegate = null;
            this.m_OnCommandLineEnteredDelegate = null;
        }
    }

    internal sealed partial class _DAct6530xEvents_EventProvider : _DAct6530xEvents_Event, IDisposable {
        
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Looks up the _DAct6530xEvents point, which is where handlers added on an Act6530x
        /// reference end up advised.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint tempConnectionPoint = null;
            System.Guid tmpGUID = typeof(_DAct6530xEvents).GUID;
            this.m_ConnectionPointContainer.FindConnectionPoint(ref tmpGUID, out tempConnectionPoint);
            this.m_ConnectionPoint = tempConnectionPoint;
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Example: two adds on an Act6530x reference, one for selection and one for raw keys, make
        /// two helpers with two cookies on one point. Only the first add runs Init.
        /// </summary>
        public void add_OnSelectionChanged(_DAct6530xEvents_OnSelectionChangedEventHandler handler) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DAct6530xEvents_SinkHelper helper = new _DAct6530xEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnSelectionChangedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
        }
        
        public void remove_OnSelectionChanged(_DAct6530xEvents_OnSelectionChangedEventHandler handler) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int cnt = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (
                ; (index < cnt); 
                index = (index + 1)) {
                    _DAct6530xEvents_SinkHelper helper = ((_DAct6530xEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    if (((helper.m_OnSelectionChangedDelegate != null) 
                                && helper.m_OnSelectionChangedDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((cnt == 1)) {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// The handler is stored after Advise. A key the control reports before that assignment
        /// reaches a helper whose raw-key field is null, and its ref values come back unchanged.
        /// </summary>
        public void add_RawKey(_DAct6530xEvents_RawKeyEventHandler handler) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DAct6530xEvents_SinkHelper helper = new _DAct6530xEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_RawKeyDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
        }
        
        /// <summary>
        /// Example: with list [R] alone, remove_RawKey(r) reads cnt as 1, removes and unadvises R,
        /// then releases the point and sets both fields to null. A following remove_RawKey then
        /// returns at the null check.
        /// </summary>
        public void remove_RawKey(_DAct6530xEvents_RawKeyEventHandler handler) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int cnt = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (
                ; (index < cnt); 
                index = (index + 1)) {
                    _DAct6530xEvents_SinkHelper helper = ((_DAct6530xEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    if (((helper.m_RawKeyDelegate != null) 
                                && helper.m_RawKeyDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((cnt == 1)) {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Command-line handlers join the same list as selection and raw-key handlers, so the point
        /// stays held while any handler of the three events remains.
        /// </summary>
        public void add_OnCommandLineEntered(_DAct6530xEvents_OnCommandLineEnteredEventHandler handler) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DAct6530xEvents_SinkHelper helper = new _DAct6530xEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnCommandLineEnteredDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
        }
        
        /// <summary>
        /// Example: with list [S, K, L], remove_OnCommandLineEntered(l) passes over S and K, whose
        /// command-line fields are null, and removes L at index 2. The point stays for S and K.
        /// </summary>
        public void remove_OnCommandLineEntered(_DAct6530xEvents_OnCommandLineEnteredEventHandler handler) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int cnt = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (
                ; (index < cnt); 
                index = (index + 1)) {
                    _DAct6530xEvents_SinkHelper helper = ((_DAct6530xEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    if (((helper.m_OnCommandLineEnteredDelegate != null) 
                                && helper.m_OnCommandLineEnteredDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((cnt == 1)) {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
		public _DAct6530xEvents_EventProvider(object container)
		{
            this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(container));
        }

		public void Dispose() {
            typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
            GC.SuppressFinalize(this);
        }
    }

}
