#pragma warning disable CS1591

namespace Act6530xLib
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// DIOhioScreen Interface
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("CE1361F8-EEDB-11D4-A592-005004637935")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Reflection.DefaultMemberAttribute("OIA")]
    [ComImport()]
    public interface DIOhioScreen
    {
        
        // Properties
        [System.Runtime.InteropServices.DispId(2)]
        string String
        {
            // The getter is reached through IDispatch under DispId 2, the same id as the property
            // itself, and the returned BSTR is converted to a managed string. Unlike the event and
            // control interfaces further down, members of this interface and of DIOhioSessions
            // carry PreserveSig.
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.InteropServices.DispId(2)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
            get;
        }
        
        // Methods
        [System.Runtime.InteropServices.DispId(20)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void SendKeys([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string inText, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object inPos);
        
        /// <summary>
        /// Takes a plain 32-bit integer, which dispatch sends as a VARIANT holding a four-byte
        /// integer. The range of accepted values is decided by the native object, not by this
        /// declaration.
        /// </summary>
        [System.Runtime.InteropServices.DispId(21)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void SendAid(int inAidKey);
        
        /// <summary>
        /// The match comes back as an IDispatch pointer typed as object, so callers get an untyped
        /// result and must cast or late-bind it. inStart goes as an interface pointer, inLen as a
        /// 32-bit count, the direction enum as its underlying integer and inIgnoreCase as a
        /// VARIANT_BOOL.
        /// </summary>
        [System.Runtime.InteropServices.DispId(22)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        object FindString([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string inString, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] COhioPosition inStart, int inLen, OHIO_DIRECTION inDir, bool inIgnoreCase);
        
        /// <summary>
        /// Both arguments are in-only. SendKeys just above differs: its text is passed by
        /// reference, so the callee may replace the string and the new value is copied back to the
        /// caller's variable.
        /// </summary>
        [System.Runtime.InteropServices.DispId(23)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void PutString([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string inText, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] COhioPosition inPos);
        
        /// <summary>
        /// The result is a VARIANT converted to object, so its managed type depends on what the
        /// native side stores in it. Callers should test the type before casting.
        /// </summary>
        [System.Runtime.InteropServices.DispId(30)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object GetData([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] COhioPosition inStart, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] COhioPosition inEnd, OHIO_PLANE inPlane);
    }

    /// <summary>
    /// DIOhioSessions Interface
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("21374DC4-FAB7-11D4-A5A2-005004637935")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [ComImport()]
    public interface DIOhioSessions
    {
        
        // Properties
        [System.Runtime.InteropServices.DispId(0)]
        object this[[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object inIndexOrKey]
        {
            // DispId 0 is the dispatch default-value id, so this indexer maps to the collection's
            // default member. The key travels as a VARIANT, so any value the marshaler can place
            // in one may be passed, and the native collection decides which it accepts; the item
            // comes back as an untyped IDispatch object.
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
            [System.Runtime.InteropServices.DispId(0)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
            get;
        }
        
        // Methods
        [System.Runtime.InteropServices.DispId(10)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void Refresh();
    }

    /// <summary>
    /// DOhioOIAEvents Interface
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("45896AD0-BCF8-11D1-B2D3-0060080708DC")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Reflection.DefaultMemberAttribute("OnOIAChanged")]
    [ComImport()]
    public interface DOhioOIAEvents
    {
        
        // Methods
        [System.Runtime.InteropServices.DispId(0)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void OnOIAChanged();
    }

    /// <summary>
    /// DOhioScreenEvents Interface
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("45896AC7-BCF8-11D1-B2D3-0060080708DC")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Reflection.DefaultMemberAttribute("OnScreenChanged")]
    [ComImport()]
    public interface DOhioScreenEvents
    {
        
        // Methods
        [System.Runtime.InteropServices.DispId(0)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void OnScreenChanged([System.Runtime.InteropServices.In()] OHIO_UPDATE inUpdate, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] COhioPosition inStart, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] COhioPosition inEnd);
        
        /// <summary>
        /// Event methods on these hidden dispatch interfaces are invoked by the native object, not
        /// by managed code. They carry no PreserveSig, and every parameter is [In], so assigning to
        /// a parameter in a handler sends nothing back, in contrast to RawKey further down.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void OnCursorMoved([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] COhioPosition inNewPosition);
        
        /// <summary>
        /// Delivers the new dimensions as two separate 32-bit integers, rows first and columns
        /// second. Both share one type, so swapping them would silently transpose the grid rather
        /// than fail.
        /// </summary>
        [System.Runtime.InteropServices.DispId(2)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void OnSizeChanged([System.Runtime.InteropServices.In()] int inNewRows, [System.Runtime.InteropServices.In()] int inNewColumns);
    }

    /// <summary>
    /// DOhioSessionEvents Interface
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("45896ACC-BCF8-11D1-B2D3-0060080708DC")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Reflection.DefaultMemberAttribute("OnSessionChanged")]
    [ComImport()]
    public interface DOhioSessionEvents
    {
        
        // Methods
        [System.Runtime.InteropServices.DispId(0)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void OnSessionChanged([System.Runtime.InteropServices.In()] OHIO_STATE inState);
        
        /// <summary>
        /// DispIds on this interface jump from 0 to 100. Dispatch matches event calls by id, not by
        /// position, so the gap needs no placeholder members, but these ids must stay exactly as
        /// declared.
        /// </summary>
        [System.Runtime.InteropServices.DispId(100)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void OnModeChanged([System.Runtime.InteropServices.In()] OHIO_MODE_6530 inMode);
        
        /// <summary>
        /// Both the item name and its new value arrive as BSTRs converted to managed strings. A
        /// handler therefore sees every change as text and must parse any numeric value itself.
        /// </summary>
        [System.Runtime.InteropServices.DispId(101)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void OnConfigItemChanged([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strItem, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strValue);
    }

    /// <summary>
    /// Each delegate below copies the parameter list and marshaling attributes of one event method,
    /// so any method matching the event signature also matches its delegate. ComVisible(false)
    /// keeps these delegate types out of what is exposed to COM.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void DOhioOIAEvents_OnOIAChangedEventHandler();
    
    /// <summary>
    /// Mirrors DOhioScreenEvents.OnScreenChanged: an update-kind enum followed by a start position
    /// and an end position, both marshaled as interface pointers.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void DOhioScreenEvents_OnScreenChangedEventHandler([System.Runtime.InteropServices.In()] OHIO_UPDATE inUpdate, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] COhioPosition inStart, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] COhioPosition inEnd);
    
    /// <summary>
    /// Mirrors OnCursorMoved and takes the single new position as an interface pointer.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void DOhioScreenEvents_OnCursorMovedEventHandler([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] COhioPosition inNewPosition);
    
    /// <summary>
    /// Mirrors OnSizeChanged, keeping the event's rows-then-columns order for the two ints.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void DOhioScreenEvents_OnSizeChangedEventHandler([System.Runtime.InteropServices.In()] int inNewRows, [System.Runtime.InteropServices.In()] int inNewColumns);
    
    /// <summary>
    /// Mirrors OnSessionChanged and carries one OHIO_STATE value.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void DOhioSessionEvents_OnSessionChangedEventHandler([System.Runtime.InteropServices.In()] OHIO_STATE inState);
    
    /// <summary>
    /// Mirrors OnModeChanged. Its parameter is OHIO_MODE_6530, not the OHIO_STATE enum used by the
    /// session-changed delegate above.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void DOhioSessionEvents_OnModeChangedEventHandler([System.Runtime.InteropServices.In()] OHIO_MODE_6530 inMode);
    
    /// <summary>
    /// Mirrors OnConfigItemChanged with the item name first and the value second, both as strings.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void DOhioSessionEvents_OnConfigItemChangedEventHandler([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strItem, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strValue);

    /// <summary>
    /// IAct6530x Interface
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("F086DE80-0A65-11D5-A5BA-005004637935")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(ComInterfaceType.InterfaceIsDual)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [ComImport()]
    public interface IAct6530x
    {
        
        // Methods
        [System.Runtime.InteropServices.DispId(11)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool Connect();
        
        /// <summary>
        /// Because this interface is dual, the C# declaration order defines the vtable slots. These
        /// members must stay in the native order, which here follows the rising DispIds 11 through
        /// 54.
        /// </summary>
        [System.Runtime.InteropServices.DispId(12)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool Disconnect();
        
        /// <summary>
        /// Members of this interface have no PreserveSig. A failing HRESULT from the vtable call is
        /// therefore raised as a managed exception, and the declared return type stands for the
        /// native retval. Reset takes a 32-bit selector while most integer inputs here are 16-bit,
        /// and changing a declared width would misalign the arguments on the vtable path.
        /// </summary>
        [System.Runtime.InteropServices.DispId(13)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void Reset([System.Runtime.InteropServices.In()] int ResetType);
        
        /// <summary>
        /// Returns a 16-bit code whose values are defined by the native control. A failing HRESULT
        /// still surfaces separately as an exception, not through this code.
        /// </summary>
        [System.Runtime.InteropServices.DispId(14)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short SaveConfig([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string inFileName);
        
        /// <summary>
        /// Counterpart of SaveConfig: it takes the same single file-name BSTR and returns the same
        /// kind of 16-bit code.
        /// </summary>
        [System.Runtime.InteropServices.DispId(15)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short LoadConfig([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string inFileName);
        
        /// <summary>
        /// Looks up one named item and returns its value as a string. It pairs with SetConfigItem
        /// below, which takes the name first and the value second.
        /// </summary>
        [System.Runtime.InteropServices.DispId(16)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetConfigItem([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string inItemName);
        
        /// <summary>
        /// Both name and value are strings, so a numeric setting has to be formatted as text before
        /// the call.
        /// </summary>
        [System.Runtime.InteropServices.DispId(17)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short SetConfigItem([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string inItemStr, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string inItemValue);
        
        /// <summary>
        /// KeyU at DispId 45 has the same BSTR parameter and short return type, so at this level
        /// the two differ only in the native method behind each id.
        /// </summary>
        [System.Runtime.InteropServices.DispId(18)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short Key([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string inKeyStr);
        
        /// <summary>
        /// Copy and Paste take no arguments. Copy1 at DispId 52 adds an options value.
        /// </summary>
        [System.Runtime.InteropServices.DispId(19)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short Copy();
        
        /// <summary>
        /// Parameterless and returns a 16-bit code, like Copy above.
        /// </summary>
        [System.Runtime.InteropServices.DispId(20)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short Paste();
        
        /// <summary>
        /// All five parameters are optional VARIANTs. C# lets a caller omit them, and each omitted
        /// object argument is sent as Type.Missing, which COM reads as a missing parameter. Print1
        /// at DispId 37 is the typed form, with every argument required.
        /// </summary>
        [System.Runtime.InteropServices.DispId(21)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short Print([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object inPrintExtent, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object inFileName, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object inFormFeed, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object inAppend, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object inFormat);
        
        /// <summary>
        /// Pairs with HasFocus at DispId 36, which reports focus as a VARIANT_BOOL instead of a
        /// 16-bit code.
        /// </summary>
        [System.Runtime.InteropServices.DispId(22)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short SetFocus();
        
        /// <summary>
        /// Parameterless, unlike GetConfig and SetConfig further down, which move the whole
        /// configuration as one string.
        /// </summary>
        [System.Runtime.InteropServices.DispId(23)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short Config();
        
        /// <summary>
        /// Takes a 16-bit selector. IsSecurityMethodAvailable at DispId 28 takes the same type, so
        /// a caller can test a value there before passing it here.
        /// </summary>
        [System.Runtime.InteropServices.DispId(24)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool SetSecurityMethod([System.Runtime.InteropServices.In()] short inMethod);
        
        /// <summary>
        /// Returns the screen as a string shaped by a 16-bit options value. GetScreen1 at DispId 48
        /// instead works on caller memory and returns an int.
        /// </summary>
        [System.Runtime.InteropServices.DispId(25)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetScreen([System.Runtime.InteropServices.In()] short sOptions);
        
        /// <summary>
        /// Method and direction are 16-bit selectors and the third argument is one string, so any
        /// further detail has to be packed into that string.
        /// </summary>
        [System.Runtime.InteropServices.DispId(26)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short FileTransfer([System.Runtime.InteropServices.In()] short TransferMethod, [System.Runtime.InteropServices.In()] short Direction, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string TransferStr);
        
        /// <summary>
        /// Same shape as FileTransfer: two 16-bit selectors followed by one string, returning a
        /// 16-bit code.
        /// </summary>
        [System.Runtime.InteropServices.DispId(27)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short FileOperation([System.Runtime.InteropServices.In()] short Operation, [System.Runtime.InteropServices.In()] short Action, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileNameStr);
        
        /// <summary>
        /// The VARIANT_BOOL result is converted to bool, so this member has no separate status
        /// code.
        /// </summary>
        [System.Runtime.InteropServices.DispId(28)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool IsSecurityMethodAvailable([System.Runtime.InteropServices.In()] short inMethod);
        
        /// <summary>
        /// Returns the cursor as one 32-bit int whose form depends on the 16-bit sBase. SetCursor
        /// at DispId 47 takes a base of the same type together with an int offset.
        /// </summary>
        [System.Runtime.InteropServices.DispId(29)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        int GetCursor([System.Runtime.InteropServices.In()] short sBase);
        
        /// <summary>
        /// Takes a 32-bit selector and returns nothing. The only failure signal is an exception
        /// raised from a failing HRESULT.
        /// </summary>
        [System.Runtime.InteropServices.DispId(30)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void Cancel([System.Runtime.InteropServices.In()] int Operation);
        
        /// <summary>
        /// Returns a 16-bit short, not a bool, so callers compare the result against the native
        /// control's values instead of testing it for true.
        /// </summary>
        [System.Runtime.InteropServices.DispId(31)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short IsControlConnected();
        
        /// <summary>
        /// Takes no input and returns a 16-bit value defined by the native control.
        /// </summary>
        [System.Runtime.InteropServices.DispId(32)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short QueryEdit();
        
        /// <summary>
        /// Returns the whole configuration as one BSTR. SetConfig just below takes one string of
        /// the same marshaled type.
        /// </summary>
        [System.Runtime.InteropServices.DispId(33)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetConfig();
        
        /// <summary>
        /// Returns a 16-bit code rather than a bool, unlike Connect and Disconnect.
        /// </summary>
        [System.Runtime.InteropServices.DispId(34)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short SetConfig([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string inConfigStr);
        
        /// <summary>
        /// Start and end indexes are 16-bit shorts, so each is limited to -32768 through 32767. For
        /// example, an index of 40000 cannot be expressed without changing the declaration.
        /// </summary>
        [System.Runtime.InteropServices.DispId(35)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short Select([System.Runtime.InteropServices.In()] short SelectOp, [System.Runtime.InteropServices.In()] short StartIndex, [System.Runtime.InteropServices.In()] short EndIndex);
        
        /// <summary>
        /// Answers with a VARIANT_BOOL that is converted to bool.
        /// </summary>
        [System.Runtime.InteropServices.DispId(36)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool HasFocus();
        
        /// <summary>
        /// Typed counterpart of Print, with every argument required. Most inputs are 16-bit shorts
        /// and the file name is a BSTR. The last two inputs are 32-bit ints whatever the bitness of
        /// the process.
        /// </summary>
        [System.Runtime.InteropServices.DispId(37)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short Print1([System.Runtime.InteropServices.In()] short inPrintExtent, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string inFileName, [System.Runtime.InteropServices.In()] short inFormFeed, [System.Runtime.InteropServices.In()] short inAppend, [System.Runtime.InteropServices.In()] short inFormat, [System.Runtime.InteropServices.In()] int inhdevmode, [System.Runtime.InteropServices.In()] int inpmargins);
        
        /// <summary>
        /// Takes a file name and a 16-bit options value. ImageRestore below takes only a file name.
        /// </summary>
        [System.Runtime.InteropServices.DispId(38)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short ImageSave([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string inFileName, [System.Runtime.InteropServices.In()] short inOptions);
        
        /// <summary>
        /// Returns a 16-bit code, and the file name travels as a BSTR.
        /// </summary>
        [System.Runtime.InteropServices.DispId(39)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short ImageRestore([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string inFileName);
        
        /// <summary>
        /// inKeyMap is a ref ushort, so the native side receives the address of the caller's ushort
        /// rather than a copy of its value. A caller handing over an array passes ref to one of its
        /// elements. The only size-related values sent alongside are the two shorts.
        /// </summary>
        [System.Runtime.InteropServices.DispId(40)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short GetKeyMapItems([System.Runtime.InteropServices.In()] ref ushort inKeyMap, [System.Runtime.InteropServices.In()] short inItemCount, [System.Runtime.InteropServices.In()] short inItemIndex);
        
        /// <summary>
        /// Same signature as GetKeyMapItems, also marked only [In]. The attributes alone do not
        /// show which way the data moves; the native method decides that.
        /// </summary>
        [System.Runtime.InteropServices.DispId(41)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short SetKeyMapItems([System.Runtime.InteropServices.In()] ref ushort inKeyMap, [System.Runtime.InteropServices.In()] short inItemCount, [System.Runtime.InteropServices.In()] short inItemIndex);
        
        /// <summary>
        /// The timeout is a 16-bit short, which caps it at 32767 in whatever unit the native
        /// control uses. The return value is a 16-bit code.
        /// </summary>
        [System.Runtime.InteropServices.DispId(42)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short WaitFor([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string inSearchString, [System.Runtime.InteropServices.In()] short inTimeout);
        
        /// <summary>
        /// Returns nothing and takes a 16-bit time, with the same 32767 ceiling as WaitFor's
        /// timeout.
        /// </summary>
        [System.Runtime.InteropServices.DispId(43)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void Pause([System.Runtime.InteropServices.In()] short inTime);
        
        /// <summary>
        /// Like GetConfigItem, this maps one item-name string to a string value, but under its own
        /// DispId 44.
        /// </summary>
        [System.Runtime.InteropServices.DispId(44)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetSessionItem([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string inItemName);
        
        /// <summary>
        /// Same parameter and return shape as Key at DispId 18.
        /// </summary>
        [System.Runtime.InteropServices.DispId(45)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short KeyU([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string inKeyStr);
        
        /// <summary>
        /// Takes a 16-bit short rather than a bool, so the caller passes a number and the native
        /// side decides which values count as disabling.
        /// </summary>
        [System.Runtime.InteropServices.DispId(46)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void KeyboardDisable([System.Runtime.InteropServices.In()] short inDisable);
        
        /// <summary>
        /// The offset is a 32-bit int, while the base selector is a 16-bit short, the same type
        /// GetCursor takes.
        /// </summary>
        [System.Runtime.InteropServices.DispId(47)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short SetCursor([System.Runtime.InteropServices.In()] int nOff, [System.Runtime.InteropServices.In()] short sBase);
        
        /// <summary>
        /// scrData is a ref byte, so the native side receives the address of that byte. A caller
        /// passing ref to the first element of a byte array exposes the array's storage. Nothing in
        /// the signature tells the native side the buffer's length, so the buffer has to be large
        /// enough for what the control writes.
        /// </summary>
        [System.Runtime.InteropServices.DispId(48)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        int GetScreen1([System.Runtime.InteropServices.In()] ref byte scrData);
        
        /// <summary>
        /// Byte-buffer form: a 16-bit opcode plus a ref byte whose address reaches the native side.
        /// CommandHistoryProcU below takes the data as a BSTR instead.
        /// </summary>
        [System.Runtime.InteropServices.DispId(49)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        int CommandHistoryProc([System.Runtime.InteropServices.In()] short OpCode, [System.Runtime.InteropServices.In()] ref byte bData);
        
        /// <summary>
        /// String form of the call above. The BSTR is in-only, so this call cannot change the
        /// caller's string.
        /// </summary>
        [System.Runtime.InteropServices.DispId(50)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        int CommandHistoryProcU([System.Runtime.InteropServices.In()] short OpCode, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bData);
        
        /// <summary>
        /// Takes a 16-bit opcode and a 16-bit item index and returns the item as a string.
        /// </summary>
        [System.Runtime.InteropServices.DispId(51)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetCommandHistoryDataU([System.Runtime.InteropServices.In()] short OpCode, [System.Runtime.InteropServices.In()] short nItem);
        
        /// <summary>
        /// Variant of Copy that takes one 16-bit options argument.
        /// </summary>
        [System.Runtime.InteropServices.DispId(52)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short Copy1([System.Runtime.InteropServices.In()] short inOptions);
        
        /// <summary>
        /// Returns a VARIANT_BOOL that is converted to bool.
        /// </summary>
        [System.Runtime.InteropServices.DispId(53)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool IsCopyInputEnabled();
        
        /// <summary>
        /// Width comes before height here, both as shorts, while OnSizeChanged reports rows before
        /// columns. Watch the argument order when feeding one into the other.
        /// </summary>
        [System.Runtime.InteropServices.DispId(54)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool Resize([System.Runtime.InteropServices.In()] short nWidth, [System.Runtime.InteropServices.In()] short nHeight);
        
        /// <summary>
        /// DispId -552 is the standard about-box dispatch id, so a container that looks for that id
        /// can call this method.
        /// </summary>
        [System.Runtime.InteropServices.DispId(-552)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void AboutBox();
    }

    /// <summary>
    /// IAct6530xEvents Interface
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("97415B3B-8050-4008-851D-1CC2CA567616")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(ComInterfaceType.InterfaceIsDual)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [ComImport()]
    public interface IAct6530xEvents
    {
        
        // Methods
        [System.Runtime.InteropServices.DispId(1)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void OnSelectionChanged();
        
        /// <summary>
        /// All three parameters are [In, Out] by reference. A handler may change the key, the
        /// character value and the continue flag, and the changed values are copied back to the
        /// native caller when the handler returns.
        /// </summary>
        [System.Runtime.InteropServices.DispId(2)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void RawKey([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref int piKey, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref int piUnicode, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short psContinue);
        
        /// <summary>
        /// Delivers the entered line as a BSTR converted to a managed string. It is in-only, unlike
        /// RawKey's arguments.
        /// </summary>
        [System.Runtime.InteropServices.DispId(3)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void OnCommandLineEntered([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string inCommandLine);
    }

    /// <summary>
    /// Each delegate here mirrors one IAct6530xEvents method with the same parameters and
    /// attributes.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IAct6530xEvents_OnSelectionChangedEventHandler();
    
    /// <summary>
    /// Keeps the ref [In, Out] parameters, so a handler bound through this delegate can write back
    /// new values just as with RawKey itself.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IAct6530xEvents_RawKeyEventHandler([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref int piKey, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref int piUnicode, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short psContinue);
    
    /// <summary>
    /// Mirrors OnCommandLineEntered with a single string argument.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IAct6530xEvents_OnCommandLineEnteredEventHandler([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string inCommandLine);

    /// <summary>
    /// IOhio Interface
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("10065CA3-E921-11D1-B2DF-0060080708DC")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(ComInterfaceType.InterfaceIsDual)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [ComImport()]
    public interface IOhio
    {
        
        // Methods
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(95)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        COhioPosition CreateOhioPosition([System.Runtime.InteropServices.In()] int inRow, [System.Runtime.InteropServices.In()] int inCol);
    }

    /// <summary>
    /// IOhioField Interface
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("25BEAEF4-B795-11D1-B2D1-0060080708DC")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(ComInterfaceType.InterfaceIsDual)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Reflection.DefaultMemberAttribute("String")]
    [ComImport()]
    public interface IOhioField : IOhio
    {
        
        // Methods
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(95)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        new COhioPosition CreateOhioPosition([System.Runtime.InteropServices.In()] int inRow, [System.Runtime.InteropServices.In()] int inCol);
        
        /// <summary>
        /// IOhioField redeclares CreateOhioPosition with new because a COM interop interface does
        /// not inherit its base interface's vtable slots. The runtime lays out only the members
        /// declared here, so the redeclaration must come first, under DispId 95, for GetData to
        /// land in the next slot.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        [System.Runtime.InteropServices.DispId(30)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        object GetData([System.Runtime.InteropServices.In()] OHIO_PLANE inPlane);
    }
}



#pragma warning restore CS1591
