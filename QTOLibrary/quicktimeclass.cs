namespace QTOLibrary
{
    
    
    /// <remarks/>
    public enum QTMovieCharacteristicsEnum
    {
        
        /// <remarks/>
        qtMovieCharacteristicIsVRMovie = 1769174642,
        
        /// <remarks/>
        qtMovieCharacteristicIsFastStart = 1718842431,
        
        /// <remarks/>
        qtMovieCharacteristicIsStreaming = 1937011263,
        
        /// <remarks/>
        qtMovieCharacteristicIsLiveStream = 1819505727,
        
        /// <remarks/>
        qtMovieCharacteristicIsStoredStream = 1936946239,
        
        /// <remarks/>
        qtMovieCharacteristicIsLocal = 1819239231,
        
        /// <remarks/>
        qtMovieCharacteristicHasAlternateLanguages = 1818324543,
        
        /// <remarks/>
        qtMovieCharacteristicHasChapters = 1667788863,
        
        /// <remarks/>
        qtMovieCharacteristicHasVideo = 1702454643,
        
        /// <remarks/>
        qtMovieCharacteristicIsInteractive = 1064595321,
        
        /// <remarks/>
        qtMovieCharacteristicHasAudio = 1700885107,
        
        /// <remarks/>
        qtMovieCharacteristicHasDuration = 1685418559,
        
        /// <remarks/>
        qtMovieCharacteristicHasText = 1954051135,
        
        /// <remarks/>
        qtMovieCharacteristicCanSendVideo = 1937138751,
        
        /// <remarks/>
        qtMovieCharacteristicNonLinear = 1852598591,
        
        /// <remarks/>
        qtMovieCharacteristicCanStep = 1937010751,
        
        /// <remarks/>
        qtMovieCharacteristicHasSkinData = 1936420415,
        
        /// <remarks/>
        qtMovieCharacteristicProvidesKeyFocus = 1801812287,
        
        /// <remarks/>
        qtMovieCharacteristicHasVideoFrameRate = 1986425407,
        
        /// <remarks/>
        qtMovieCharacteristicHasMPEG = 1835495487,
    }
    
    /// <remarks/>
    public enum QTMovieControllerTypesEnum
    {
        
        /// <remarks/>
        qtMovieControllerTypeStandard = 7566436,
        
        /// <remarks/>
        qtMovieControllerTypeQTVR = 1903457906,
        
        /// <remarks/>
        qtMovieControllerTypeQTVR1_0Panorama = 1398042734,
        
        /// <remarks/>
        qtMovieControllerTypeQTVR1_0Object = 1937010273,
        
        /// <remarks/>
        qtMovieControllerTypeNone = 1852796517,
        
        /// <remarks/>
        qtMovieControllerTypeDefault = 0,
    }
    
    /// <remarks/>
    public enum QTObjectClassesEnum
    {
        
        /// <remarks/>
        qtObjectClassQuickTime = 1903454573,
        
        /// <remarks/>
        qtObjectClassMovie = 1836019574,
        
        /// <remarks/>
        qtObjectClassTrack = 1953653099,
        
        /// <remarks/>
        qtObjectClassStream = 1937011309,
        
        /// <remarks/>
        qtObjectClassHotSpot = 1752395892,
        
        /// <remarks/>
        qtObjectClassNode = 1852793957,
        
        /// <remarks/>
        qtObjectClassExporter = 1702391924,
        
        /// <remarks/>
        qtObjectClassSettings = 1886545254,
    }

    /// <remarks/>
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=4)]
    [System.Runtime.InteropServices.GuidAttribute("334BEC9E-5090-429F-B976-A3762FC8A27A")]
    public partial struct QTPOINT
    {
        
        /// <remarks/>
        public int x;
        
        /// <remarks/>
        public int y;
    }
    
    /// <remarks/>
    [System.Runtime.InteropServices.GuidAttribute("30063361-BAE0-480A-BF2B-417D18530A0D")]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("QTOLibrary._IQTObjectEvents\0\0")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    public partial class QTQuickTimeClass : IQTQuickTime, QTQuickTime, _IQTObjectEvents_Event, _IQTEventCapture, _IQTBaseObjectPriv {
        
        /// <remarks/>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(659737)]
        public virtual extern void _GetObjectProperty([System.Runtime.InteropServices.InAttribute()] int propertyClass, [System.Runtime.InteropServices.InAttribute()] int propertyID, [System.Runtime.InteropServices.InAttribute()] int desiredFormat, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int valueBuffer, [System.Runtime.InteropServices.InAttribute()] int valueBufferSize, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int outValueSize, [System.Runtime.InteropServices.InAttribute()] ref int paramArray, [System.Runtime.InteropServices.InAttribute()] int paramArrayCount);
        
        /// <remarks/>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(659738)]
        public virtual extern void _SetObjectProperty([System.Runtime.InteropServices.InAttribute()] int propertyClass, [System.Runtime.InteropServices.InAttribute()] int propertyID, [System.Runtime.InteropServices.InAttribute()] int valueFormat, [System.Runtime.InteropServices.InAttribute()] ref int valueBuffer, [System.Runtime.InteropServices.InAttribute()] int valueBufferSize, [System.Runtime.InteropServices.InAttribute()] int valueFlags, [System.Runtime.InteropServices.InAttribute()] ref int paramArray, [System.Runtime.InteropServices.InAttribute()] int paramArrayCount);
        
        /// <remarks/>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(4103)]
        public virtual extern int get_ComponentVersion([System.Runtime.InteropServices.InAttribute()] int Type, [System.Runtime.InteropServices.InAttribute()] int SubType, [System.Runtime.InteropServices.InAttribute()] int Manufacturer);
        
        /// <remarks/>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void _FireErrorEvent([System.Runtime.InteropServices.InAttribute()] int ErrorCode);
        
        /// <remarks/>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern Error _GetErrorObject();
        
        /// <remarks/>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int _GetErrorHandlingOption();
        
        /// <remarks/>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void _FireQTEvent([System.Runtime.InteropServices.InAttribute()] int MsgClass, [System.Runtime.InteropServices.InAttribute()] int MsgID, [System.Runtime.InteropServices.InAttribute()] int Flags, [System.Runtime.InteropServices.InAttribute()] int MsgRef, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref bool Cancel);
    }
    /// <remarks/>
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=4)]
    [System.Runtime.InteropServices.GuidAttribute("AA2F3A0A-92D7-49CE-AFD6-60F74EE92D36")]
    public partial struct QTRECT
    {
        
        /// <remarks/>
        public int left;
        
        /// <remarks/>
        public int top;
        
        /// <remarks/>
        public int right;
        
        /// <remarks/>
        public int bottom;
    }
}
