Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs test code on one long-lived UI thread (WinForms wants every form on the thread that made
''' it), answers the dialogs that code opens, and feeds mouse events to controls.
''' </summary>
Public Module UI
    Private Marshal As Control
    Private Looper As Thread
    ''' <summary>What ended the UI thread.</summary>
    Private Broken As Exception
    Private ReadOnly Started As New ManualResetEvent(False)

    ''' <summary>Texts of the dialogs answered since the last Run started.</summary>
    Public ReadOnly Answered As New List(Of String)
    ''' <summary>Per dialog, what to do with it; Nothing closes it with Cancel.</summary>
    Public Answer As Func(Of Form, Boolean)

    ''' <summary>
    ''' Xvfb resets when its last client has gone and refuses connections meanwhile. System.Drawing
    ''' opens and closes a connection just before WinForms opens its own, so on a display with no
    ''' other client WinForms could be refused: a connection held for good is opened first.
    ''' </summary>
    Private Declare Function XOpenDisplay Lib "libX11" (ByVal Name As IntPtr) As IntPtr

    Private Sub Loop_()
        Try
            XOpenDisplay(IntPtr.Zero)
            Marshal = New Control
            Marshal.CreateControl()
            Dim H = Marshal.Handle
            Dim T As New System.Windows.Forms.Timer With {.Interval = 150}
            AddHandler T.Tick, AddressOf Tick
            T.Start()
            Started.Set()
            Application.Run()
        Catch ex As Exception
            Broken = ex
            Marshal = Nothing
            Started.Set()
        End Try
    End Sub

    ''' <summary>Closes every modal form (MsgBox, InputBox, ShowDialog) that Answer does not handle.</summary>
    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList
            If Not F.Modal OrElse Not F.Visible Then Continue For
            Dim Text As String = F.Text
            ' Mono's message box paints its text itself, keeping it in a private field.
            Dim Message = F.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If Message IsNot Nothing Then Text &= " | " & CStr(Message.GetValue(F))
            For Each C As Control In AllControls(F)
                If TypeOf C IsNot Button AndAlso C.Text <> "" Then Text &= " | " & C.Text
            Next
            If F.Tag Is "answered" Then Continue For
            F.Tag = "answered"
            Answered.Add(Text)
            If Answer Is Nothing OrElse Not Answer(F) Then F.DialogResult = DialogResult.Cancel : F.Close()
        Next
    End Sub

    Public Function AllControls(ByVal Parent As Control) As List(Of Control)
        Dim L As New List(Of Control)
        For Each C As Control In Parent.Controls
            L.Add(C)
            L.AddRange(AllControls(C))
        Next
        Return L
    End Function

    Public Function Find(Of T As Control)(ByVal Parent As Control, ByVal Name As String) As T
        Return AllControls(Parent).OfType(Of T).First(Function(C) C.Name = Name)
    End Function

    ''' <summary>Clicks the dialog's button with this text (case-insensitive, ampersands ignored).</summary>
    Public Function Click(ByVal F As Form, ByVal Text As String) As Boolean
        For Each B As Button In AllControls(F).OfType(Of Button)
            If B.Text.Replace("&", "").Equals(Text, StringComparison.OrdinalIgnoreCase) Then B.PerformClick() : Return True
        Next
        Return False
    End Function

    Public Sub Run(ByVal Work As Action)
        SyncLock Started
            If Looper Is Nothing Then
                Looper = New Thread(AddressOf Loop_) With {.IsBackground = True}
                Looper.SetApartmentState(ApartmentState.STA)
                Looper.Start()
                Started.WaitOne()
            End If
        End SyncLock
        If Marshal Is Nothing Then Throw New Exception("The UI thread has ended: " & Broken.Message, Broken)
        Answered.Clear()
        Dim Failure As Exception = Nothing
        Dim Done = Marshal.BeginInvoke(New MethodInvoker(Sub()
                                                             Try
                                                                 Work()
                                                             Catch ex As Exception
                                                                 Failure = ex
                                                             Finally
                                                                 Answer = Nothing
                                                             End Try
                                                         End Sub))
        ' Waits only while the UI thread lives.
        Do Until Done.AsyncWaitHandle.WaitOne(500)
            If Not Looper.IsAlive Then Throw New Exception("The UI thread has ended.", Broken)
        Loop
        If Failure IsNot Nothing Then Throw New Exception(Failure.Message, Failure)
    End Sub

    ''' <summary>Lets the message loop run for a while (painting, timers).</summary>
    Public Sub Pump(Optional ByVal Milliseconds As Integer = 100)
        Dim Until As Date = Date.Now.AddMilliseconds(Milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While Date.Now < Until
    End Sub

    ''' <summary>Raises a mouse event on a control as the user's mouse would, the cursor put there first.</summary>
    Public Sub Mouse(ByVal C As Control, ByVal EventName As String, ByVal P As Point, Optional ByVal Button As MouseButtons = MouseButtons.Left)
        Cursor.Position = C.PointToScreen(P)
        Dim M = GetType(Control).GetMethod("On" & EventName, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        M.Invoke(C, New Object() {New MouseEventArgs(Button, 1, P.X, P.Y, 0)})
    End Sub
End Module
