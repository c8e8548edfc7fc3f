' Stand-in for the beWISE runtime host (see README): a cursor over the variables whose names begin
' with Filter ("" and "*" take all), in name order. Every read goes to the store as it is now, so
' what one program writes the others see.
Public Class obj_LIST

    Public Delegate Sub ChangedEventHandler()

    Private ReadOnly StoreFile As String = Store.DefaultPath()
    Private MyFilter As String
    Private CursorHandle As Integer
    Private CursorName As String
    Private Handlers As ChangedEventHandler
    Private Watcher As Timer
    Private LastSeen As String
    Private ReadOnly Context As SynchronizationContext = SynchronizationContext.Current

    Friend Sub New(ByVal filter As String)
        Me.Filter = filter
    End Sub

    ''' <summary>
    ''' Raised on the thread that created this object whenever the variable whose name equals
    ''' Filter is written (even with the same value), created or deleted, by any program. The store
    ''' is watched from the time the first handler is added.
    ''' </summary>
    Public Custom Event Changed As ChangedEventHandler
        AddHandler(ByVal value As ChangedEventHandler)
            Handlers = CType([Delegate].Combine(Handlers, value), ChangedEventHandler)
            If Watcher Is Nothing Then Watcher = New Timer(AddressOf Watch, Nothing, 100, 100)
        End AddHandler
        RemoveHandler(ByVal value As ChangedEventHandler)
            Handlers = CType([Delegate].Remove(Handlers, value), ChangedEventHandler)
        End RemoveHandler
        RaiseEvent()
            If Handlers IsNot Nothing Then Handlers.Invoke()
        End RaiseEvent
    End Event

    Public Property Filter As String
        Get
            Return MyFilter
        End Get
        Set(ByVal value As String)
            SyncLock Me
                MyFilter = value
                LastSeen = Seen(Store.Load(StoreFile))
            End SyncLock
        End Set
    End Property

    Private Function Seen(ByVal s As Store) As String
        Dim v As Variable = s.Variables.Find(Function(x) x.Name = MyFilter)
        Return If(v Is Nothing, "", v.Handle & ":" & v.Writes)
    End Function

    Private Sub Watch(ByVal state As Object)
        If Not Monitor.TryEnter(Me) Then Return
        Try
            Dim latest As String = Seen(Store.Load(StoreFile))
            If latest = LastSeen Then Return
            LastSeen = latest
            If Context Is Nothing Then
                RaiseEvent Changed()
            Else
                Context.Post(Sub(x) RaiseEvent Changed(), Nothing)
            End If
        Catch ex As IOException
        Finally
            Monitor.Exit(Me)
        End Try
    End Sub

    Private Function Matching() As List(Of Variable)
        Dim all As List(Of Variable) = Store.Load(StoreFile).Variables
        Dim list As List(Of Variable) = all.FindAll(Function(v) MyFilter = "" OrElse MyFilter = "*" OrElse v.Name.StartsWith(MyFilter, StringComparison.Ordinal))
        list.Sort(Function(a, b) String.CompareOrdinal(a.Name, b.Name))
        Return list
    End Function

    Private Function MoveTo(ByVal v As Variable) As Boolean
        CursorHandle = If(v Is Nothing, 0, v.Handle)
        CursorName = If(v Is Nothing, Nothing, v.Name)
        Return v IsNot Nothing
    End Function

    Private Function Current() As Variable
        If CursorHandle = 0 Then Return Nothing
        Return Store.Load(StoreFile).Variables.Find(Function(v) v.Handle = CursorHandle)
    End Function

    Private Function Read(Of T)(ByVal field As Func(Of Variable, T)) As T
        Dim v As Variable = Current()
        Return If(v Is Nothing, Nothing, field(v))
    End Function

    ''' <summary>
    ''' Applies change to the variable at the cursor and stores it; False where there is none.
    ''' </summary>
    Private Function ChangeCurrent(ByVal change As Action(Of Variable)) As Boolean
        Dim handle As Integer = CursorHandle
        Return Store.Change(StoreFile, Function(s)
                                           Dim v As Variable = s.Variables.Find(Function(x) x.Handle = handle)
                                           If v Is Nothing Then Return False
                                           change(v)
                                           Return True
                                       End Function)
    End Function

    Public Function FindFirst() As Boolean
        Return MoveTo(Matching().FirstOrDefault())
    End Function

    Public Function FindNext() As Boolean
        If CursorName Is Nothing Then Return False
        Return MoveTo(Matching().Find(Function(v) String.CompareOrdinal(v.Name, CursorName) > 0))
    End Function

    Public Function FindHandle(ByVal handle As Integer) As Boolean
        Return MoveTo(Store.Load(StoreFile).Variables.Find(Function(v) v.Handle = handle))
    End Function

    Public ReadOnly Property varIsValid As Boolean
        Get
            Return Current() IsNot Nothing
        End Get
    End Property

    Public ReadOnly Property varHandle As Integer
        Get
            Return CursorHandle
        End Get
    End Property

    Public ReadOnly Property varName As String
        Get
            Return Read(Function(v) v.Name)
        End Get
    End Property

    Public ReadOnly Property varType As beWISE_Constants.enum_TYPES
        Get
            Return Read(Function(v) v.Type)
        End Get
    End Property

    ''' <summary>
    ''' The value as Integer, Double or String by the variable's type. Setting it writes the
    ''' value, converted to that type.
    ''' </summary>
    Public Property varValue As Object
        Get
            Dim v As Variable = Current()
            If v Is Nothing Then Return Nothing
            Select Case v.Type
                Case beWISE_Constants.enum_TYPES.PIW_INTEGER_VAR
                    Return Integer.Parse(v.Value, CultureInfo.InvariantCulture)
                Case beWISE_Constants.enum_TYPES.PIW_DOUBLE_VAR
                    Return Double.Parse(v.Value, CultureInfo.InvariantCulture)
                Case Else
                    Return v.Value
            End Select
        End Get
        Set(ByVal value As Object)
            ChangeCurrent(Sub(v)
                              v.Value = Store.ToStored(value, v.Type)
                              v.Writes += 1
                          End Sub)
        End Set
    End Property

    Public ReadOnly Property varDescription As String
        Get
            Return Read(Function(v) v.Description)
        End Get
    End Property

    Public ReadOnly Property varRefreshRate As Integer
        Get
            Return Read(Function(v) v.RefreshRate)
        End Get
    End Property

    Public ReadOnly Property varResolution As Integer
        Get
            Return Read(Function(v) v.Resolution)
        End Get
    End Property

    Public ReadOnly Property varMinValue As Double
        Get
            Return Read(Function(v) v.MinValue)
        End Get
    End Property

    Public ReadOnly Property varMaxValue As Double
        Get
            Return Read(Function(v) v.MaxValue)
        End Get
    End Property

    Public ReadOnly Property beWiseCurrent As Integer
        Get
            Return Store.Load(StoreFile).Variables.Count
        End Get
    End Property

    Public ReadOnly Property beWiseMaximum As Integer
        Get
            Return Store.Maximum
        End Get
    End Property

    ''' <summary>
    ''' Adds a variable and moves the cursor onto it. An empty or existing name, or a full host,
    ''' leaves the cursor on no variable.
    ''' </summary>
    Public Sub Create(ByVal name As String, ByVal type As beWISE_Constants.enum_TYPES, ByVal value As Object)
        Dim added As Variable = Nothing
        Store.Change(StoreFile, Function(s)
                                    If name = "" OrElse s.Variables.Count >= Store.Maximum OrElse s.Variables.Exists(Function(x) x.Name = name) Then Return False
                                    added = New Variable With {.Handle = s.NextHandle, .Name = name, .Type = type, .Value = Store.ToStored(value, type)}
                                    s.NextHandle += 1
                                    s.Variables.Add(added)
                                    Return True
                                End Function)
        MoveTo(added)
    End Sub

    ''' <summary>
    ''' Sets the properties of the variable at the cursor; False where there is none.
    ''' </summary>
    Public Function SetProperties(ByVal description As String, ByVal refreshRate As Integer, ByVal resolution As Integer, ByVal minValue As Double, ByVal maxValue As Double) As Boolean
        Return ChangeCurrent(Sub(v)
                                 v.Description = description
                                 v.RefreshRate = refreshRate
                                 v.Resolution = resolution
                                 v.MinValue = minValue
                                 v.MaxValue = maxValue
                             End Sub)
    End Function

    ''' <summary>
    ''' Deletes the variable at the cursor; False where there is none.
    ''' </summary>
    Public Function DELETE() As Boolean
        Dim handle As Integer = CursorHandle
        Return Store.Change(StoreFile, Function(s) s.Variables.RemoveAll(Function(x) x.Handle = handle) > 0)
    End Function

End Class
