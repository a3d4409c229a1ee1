Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("SightReader_Master.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend ReadOnly Property _11note() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_11note", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _13note() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_13note", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _2note() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2note", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _3note() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_3note", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _44() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_44", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _4BassNotes1() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("_4BassNotes1", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property _4BassNotes2() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("_4BassNotes2", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property _4BassNotes3() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("_4BassNotes3", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property _4note() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_4note", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _5BassNotes1() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("_5BassNotes1", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property _5BassNotes2() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("_5BassNotes2", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property _5BassNotes3() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("_5BassNotes3", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property _5note() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_5note", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _68() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_68", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _6BassNotes1() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("_6BassNotes1", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property _6BassNotes2() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("_6BassNotes2", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property _6BassNotes3() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("_6BassNotes3", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property _6note() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_6note", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _7note() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_7note", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _9note() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_9note", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _AS() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("_AS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _stop() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_stop", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property A() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("A", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Ab() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Ab", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property add() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("add", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property addadd() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("addadd", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ampbttombrown() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ampbttombrown", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property arm1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("arm1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property arm2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("arm2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property B() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("B", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property b13note() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("b13note", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property b2note() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("b2note", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property b3note() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("b3note", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property b5note() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("b5note", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property b6note() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("b6note", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property b7note() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("b7note", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property b9note() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("b9note", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property basscleff() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("basscleff", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property bassflats() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bassflats", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property bassfretboardcropped() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bassfretboardcropped", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Basslongfretboard() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Basslongfretboard", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Basslongfretboard1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Basslongfretboard1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property basssharps() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("basssharps", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property basssmall() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("basssmall", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Bb() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Bb", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property bb7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bb7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property bottomframe() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bottomframe", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property C() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("C", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property choicenotes() As String
            Get
                Return ResourceManager.GetString("choicenotes", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property chordnote() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chordnote", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ChordRoot() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ChordRoot", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property chromaticLine() As String
            Get
                Return ResourceManager.GetString("chromaticLine", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CHrootcircle() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CHrootcircle", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property circle() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("circle", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property circlerool() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("circlerool", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property circleroot() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("circleroot", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property clear() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("clear", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property clock() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("clock", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property CorrectThisNoteis() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("CorrectThisNoteis", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CS() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("CS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property D() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("D", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Db() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Db", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property disk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("disk", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property downloadBTN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("downloadBTN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property DS() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("DS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property E() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("E", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Eb() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Eb", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property F() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("F", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property fingers() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fingers", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property five4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("five4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property fivebassfretboardcropped() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fivebassfretboardcropped", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property fiveBasslongfretboard() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fiveBasslongfretboard", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property FiveStringVertical() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FiveStringVertical", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property four4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("four4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property fourbassfretboardcropped() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fourbassfretboardcropped", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property fourBasslongfretboard() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fourBasslongfretboard", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property fourBasslongfretboard1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fourBasslongfretboard1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property fourBasslongfretboard2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fourBasslongfretboard2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property FourStringVertical() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FourStringVertical", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property fretboardcropped() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fretboardcropped", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property FS() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("FS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property G() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("G", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Gb() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Gb", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property GFW() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("GFW", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property GS() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("GS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property GuitarNotes1() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("GuitarNotes1", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property GuitarNotes2() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("GuitarNotes2", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property GuitarNotes3() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("GuitarNotes3", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property guitarsmall() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("guitarsmall", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property guitarvertical() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("guitarvertical", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property horgrey() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("horgrey", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property jazzcordsbook() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("jazzcordsbook", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property joepassbox() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("joepassbox", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Keys() As String
            Get
                Return ResourceManager.GetString("Keys", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property leftgrey() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("leftgrey", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property lgrey() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lgrey", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property linear() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("linear", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property longfretboard() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("longfretboard", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property longfretboard1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("longfretboard1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property lStavepicturebox_copy() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lStavepicturebox_copy", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property LTBpassbox() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LTBpassbox", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property met() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("met", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property met1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("met1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property met2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("met2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property metalplate() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("metalplate", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property musicstand() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("musicstand", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property necksection() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("necksection", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property note_circle() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("note_circle", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property noteright() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("noteright", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property notewrong() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("notewrong", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Nothisisnot() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Nothisisnot", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property offswtch() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("offswtch", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property onswitch() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("onswitch", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property passingnote_circle() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("passingnote_circle", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pause() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pause", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Pausehover() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Pausehover", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Pausenormal() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Pausenormal", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property PausePress() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PausePress", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property play() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("play", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property playbutton() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("playbutton", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Playhover() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Playhover", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property playnormal() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("playnormal", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Playpress() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Playpress", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property possiblenote() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("possiblenote", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property printer() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("printer", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property RecCtrOff() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RecCtrOff", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property RecCtrOn() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RecCtrOn", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property RecordHover() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RecordHover", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Recordnormal() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Recordnormal", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property remove() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("remove", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property removeall() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("removeall", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property root() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("root", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property root_circle() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("root_circle", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property root_circle1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("root_circle1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property S11note() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("S11note", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property S4note() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("S4note", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property S5note() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("S5note", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property S9note() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("S9note", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property scalenote() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("scalenote", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property scaleroot() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("scaleroot", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property score1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("score1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property seansvolknob() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("seansvolknob", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property seansvolknob1() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("seansvolknob1", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property seansvolknob2() As String
            Get
                Return ResourceManager.GetString("seansvolknob2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property side2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("side2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property six8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("six8", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Soundslike() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Soundslike", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property speedo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("speedo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property splash_Page1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("splash_Page1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property srmet() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("srmet", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property stave() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("stave", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Stavebottom() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Stavebottom", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property staves() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("staves", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property stopbutton() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("stopbutton", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Stophover() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Stophover", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Stopnormal() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Stopnormal", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property StopPress() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("StopPress", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property switch1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("switch1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property switch2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("switch2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property theatre_curtain() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("theatre_curtain", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Thisiswhat() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Thisiswhat", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Thisnoteis() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Thisnoteis", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property three4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("three4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property toggledown() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("toggledown", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property toggleup() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("toggleup", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property topgrey() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topgrey", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property trebleclef() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("trebleclef", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property trebleflats() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("trebleflats", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property trebsharps() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("trebsharps", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property tuner4bass() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tuner4bass", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property tuner4bass1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tuner4bass1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property tuner5_Bass() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tuner5_Bass", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property tuner6bass() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tuner6bass", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property tunerguiter() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tunerguiter", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property twelve8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("twelve8", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property UpdateButton() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("UpdateButton", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property VerticalSixSTringBass() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VerticalSixSTringBass", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property volbackdrop() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("volbackdrop", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property whole() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("whole", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
