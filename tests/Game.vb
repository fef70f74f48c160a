Imports System.Reflection

''' <summary>
''' Creates the real Form1 as the program does, shows it so Form1_Load runs, switches Timer1 off,
''' then plays through the form's own handlers and reads its fields back.
''' </summary>
Friend NotInheritable Class Game
    Implements IDisposable

    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
    Public ReadOnly Form As New LaserVulcan01.Form1()
    Public ReadOnly TimerEnabledByLoad As Boolean

    Public Sub New()
        Form.Show()
        TimerEnabledByLoad = Timer.Enabled
        Timer.Enabled = False
    End Sub

    ''' <summary>A field, or a WithEvents control (which Visual Basic compiles to a property).</summary>
    Public Function Field(name As String) As Object
        Dim f = GetType(LaserVulcan01.Form1).GetField(name, Flags)
        If f IsNot Nothing Then Return f.GetValue(Form)
        Return GetType(LaserVulcan01.Form1).GetProperty(name, Flags).GetValue(Form)
    End Function

    Public Function Int(name As String) As Integer
        Return CInt(Field(name))
    End Function

    Public Function Arr(name As String) As Array
        Return CType(Field(name), Array)
    End Function

    Public Sub SetField(name As String, value As Object)
        GetType(LaserVulcan01.Form1).GetField(name, Flags).SetValue(Form, value)
    End Sub

    Public ReadOnly Property Timer As Timer
        Get
            Return CType(Field("Timer1"), Timer)
        End Get
    End Property

    Public ReadOnly Property Frame As Bitmap
        Get
            Return CType(Form.BackgroundImage, Bitmap)
        End Get
    End Property

    ''' <summary>The colour of a pixel of the last frame, as an ARGB number.</summary>
    Public Function Pixel(x As Integer, y As Integer) As Integer
        Return Frame.GetPixel(x, y).ToArgb()
    End Function

    Private Sub Handle(name As String, e As EventArgs)
        GetType(LaserVulcan01.Form1).GetMethod(name, Flags).Invoke(Form, New Object() {Form, e})
    End Sub

    Public Sub Tick(Optional count As Integer = 1)
        For i = 1 To count
            Handle("Timer1_Tick", EventArgs.Empty)
        Next
    End Sub

    ''' <summary>Ticks until the condition holds, and fails when it does not within maxTicks.</summary>
    Public Sub TickUntil(condition As Func(Of Boolean), maxTicks As Integer)
        For i = 1 To maxTicks
            If condition() Then Return
            Tick()
        Next
        Assert.True(condition(), "not reached in " & maxTicks & " ticks")
    End Sub

    ''' <summary>Lets the form's own message loop (and so Timer1) run until the condition holds or the time is up.</summary>
    Public Sub Pump(condition As Func(Of Boolean), milliseconds As Integer)
        Dim until = DateTime.Now.AddMilliseconds(milliseconds)
        While Not condition() And DateTime.Now < until
            Application.DoEvents()
        End While
    End Sub

    Public Sub KeyDown(key As Keys)
        Handle("Form1_KeyDown", New KeyEventArgs(key))
    End Sub

    Public Sub KeyUp(key As Keys)
        Handle("Form1_KeyUp", New KeyEventArgs(key))
    End Sub

    Public Sub Click()
        Handle("Form1_Click", EventArgs.Empty)
    End Sub

    Public Sub MouseMove(x As Integer, y As Integer)
        Handle("Form1_MouseMove", New MouseEventArgs(MouseButtons.None, 0, x, y, 0))
    End Sub

    ''' <summary>Clicks an item of the right-click menu by its name.</summary>
    Public Sub Menu(item As String)
        CType(Field(item), ToolStripMenuItem).PerformClick()
    End Sub

    ''' <summary>Starts a stage from the File menu and ticks until the ship can move, at 291.</summary>
    Public Sub StartStage(item As String)
        Menu(item)
        Tick(291)
    End Sub

    ''' <summary>Stage 1 from tick 600 until its first enemy is on the board; returns its slot.</summary>
    Public Function FirstEnemy() As Integer
        StartStage("Stage1ToolStripMenuItem")
        SetField("m_GameTime", 600)
        TickUntil(Function() Array.IndexOf(Arr("ch_Teki1_1_Active"), 1) >= 0, 300)
        Return Array.IndexOf(Arr("ch_Teki1_1_Active"), 1)
    End Function

    ''' <summary>Steers an enemy that is on the board into the ship, and ticks once.</summary>
    Public Sub Ram(enemy As Integer)
        Arr("ch_Teki1_1_Px").SetValue(Int("ch_Jiki1_1_Px") + 10, enemy)
        Arr("ch_Teki1_1_Py").SetValue(Int("ch_Jiki1_1_Py") + 35, enemy)
        Tick()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
    End Sub
End Class
