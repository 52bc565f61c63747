Imports System.Reflection
Imports System.Collections.Generic

''' <summary>
''' Drives the program as a user does: frmMain is started through its own Load, and windows that
''' open (the connection chooser, message boxes, file dialogs) are answered on the UI thread.
''' </summary>
Public Module AppDriver

    ''' <summary>The program's own frmMain default instance, the one its modules use.</summary>
    Public ReadOnly Property Main As frmMain
        Get
            Return Global.TORVEVAN.My.MyProject.Forms.frmMain
        End Get
    End Property

    ''' <summary>The titles of every window answered or closed since the last ClearSeen.</summary>
    Public ReadOnly Seen As New List(Of String)

    Private ReadOnly Answers As New List(Of KeyValuePair(Of String, Action(Of Form)))
    Private WithEvents Watcher As Timer
    Private Unanswered As New Dictionary(Of Form, Date)

    ''' <summary>Runs Act on the next window titled Title when it shows.</summary>
    Public Sub Answer(ByVal Title As String, ByVal Act As Action(Of Form))
        Answers.Add(New KeyValuePair(Of String, Action(Of Form))(Title, Act))
        If Watcher Is Nothing Then Watcher = New Timer With {.Interval = 50, .Enabled = True}
    End Sub

    ''' <summary>Clicks the button captioned Caption on the next window titled Title.</summary>
    Public Sub AnswerButton(ByVal Title As String, ByVal Caption As String)
        Answer(Title, Sub(f) ClickButton(f, Caption))
    End Sub

    ''' <summary>Types Path into the next file dialog titled Title and confirms it.</summary>
    Public Sub AnswerFile(ByVal Dialog As FileDialog, ByVal Title As String, ByVal Path As String, ByVal Caption As String)
        Dialog.InitialDirectory = IO.Path.GetDirectoryName(Path)
        Dialog.FileName = IO.Path.GetFileName(Path)
        AnswerButton(Title, Caption)
    End Sub

    Public Sub ClickButton(ByVal Parent As Control, ByVal Caption As String)
        For Each c As Control In AllControls(Parent)
            If TypeOf c Is Button AndAlso c.Visible AndAlso c.Text.Replace("&", "") = Caption Then
                CType(c, Button).PerformClick()
                Return
            End If
        Next
        Throw New InvalidOperationException("No button " & Caption & " in " & Parent.Text)
    End Sub

    Public Function AllControls(ByVal Parent As Control) As List(Of Control)
        Dim Found As New List(Of Control)
        For Each c As Control In Parent.Controls
            Found.Add(c)
            Found.AddRange(AllControls(c))
        Next
        Return Found
    End Function

    Private Sub Watcher_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Watcher.Tick
        Dim Open As New List(Of Form)
        For Each f As Form In Application.OpenForms
            Open.Add(f)
        Next
        For Each f As Form In Open
            If Not f.Visible OrElse f Is Main Then Continue For
            For i As Integer = 0 To Answers.Count - 1
                If f.Text = Answers(i).Key Then
                    Dim Act As Action(Of Form) = Answers(i).Value
                    Answers.RemoveAt(i)
                    Seen.Add(f.Text)
                    ' Posted, so that a window the answer opens can itself be answered.
                    f.BeginInvoke(Act, f)
                    Return
                End If
            Next
            ' A modal window nobody answers would block the test forever: it is closed after a
            ' while and its title is kept, so the test fails on it.
            If f.Modal Then
                If Not Unanswered.ContainsKey(f) Then Unanswered(f) = Now
                If Now > Unanswered(f).AddSeconds(20) Then
                    Seen.Add("UNANSWERED: " & f.Text)
                    Unanswered.Remove(f)
                    f.Close()
                End If
            End If
        Next
    End Sub

    ''' <summary>Lets the UI run until Done is true; False when Seconds pass first.</summary>
    Public Function WaitFor(ByVal Done As Func(Of Boolean), Optional ByVal Seconds As Double = 10) As Boolean
        Dim Limit As Date = Now.AddSeconds(Seconds)
        Do Until Done()
            If Now > Limit Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return True
    End Function

    ''' <summary>Starts the program through frmMain's Load, answering the connection chooser.</summary>
    Public Sub StartProgram(Optional ByVal Usb As Boolean = False)
        Seen.Clear()
        Answer("ALLARIA Connect Selection", Sub(f) Invoke(f, If(Usb, "picboxUSB_Click", "picboxAudio_Click"), f, EventArgs.Empty))
        Main.Show()
        Application.DoEvents()
    End Sub

    Public Sub StopProgram()
        Main.Close()
        Application.DoEvents()
        Answers.Clear()
    End Sub

    ''' <summary>Calls a member the program keeps private (a handler the user reaches by a control).</summary>
    Public Function Invoke(ByVal Target As Object, ByVal Name As String, ByVal ParamArray Args() As Object) As Object
        Dim M As MethodInfo = Target.GetType().GetMethod(Name, BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic)
        Return M.Invoke(Target, Args)
    End Function

    ''' <summary>A field the program keeps private, such as a control of a form.</summary>
    Public Function Field(ByVal Target As Object, ByVal Name As String) As Object
        ' A WithEvents field is a property over a field named with a leading underscore.
        Dim P As PropertyInfo = Target.GetType().GetProperty(Name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        If P IsNot Nothing Then Return P.GetValue(Target)
        Return Target.GetType().GetField(Name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Target)
    End Function

End Module
