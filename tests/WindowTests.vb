''' <summary>
''' Base of the tests: stored settings start at their defaults with no start-up dialogs, each
''' test has a folder of its own with a space in its path, and the main window is shown as the
''' program shows it.
''' </summary>
<Apartment(Threading.ApartmentState.STA)>
Public MustInherit Class WindowTests
    Friend Shared ReadOnly Settings As Global.MednaFEndPCE.My.MySettings = Global.MednaFEndPCE.My.MySettings.Default
    Protected Folder As String
    Protected Window As frmMednaFEnd

    Shared Sub New()
        ' A fault inside a dialog's message loop fails the test instead of opening an error window.
        Application.SetUnhandledExceptionMode(UnhandledExceptionMode.ThrowException)
    End Sub

    <SetUp>
    Public Sub StartClean()
        Folder = Path.Combine(Path.GetTempPath(), "medna test " & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Folder)
        Settings.Reset()
        Settings.HideDisclaimer = True
        Settings.FirstRun = False
        Settings.Save()
    End Sub

    <TearDown>
    Public Sub CloseWindow()
        If Window IsNot Nothing Then Window.Close()
        Window = Nothing
        Directory.Delete(Folder, True)
    End Sub

    ''' <summary>Shows a new main window; returns the captions of the dialogs that its Load opened.</summary>
    Protected Function StartWindow() As List(Of String)
        If Window IsNot Nothing Then Window.Close()
        Window = New frmMednaFEnd()
        Using shown As New Dialogs()
            Window.Show()
            Return shown.Captions
        End Using
    End Function

    ''' <summary>Makes a file of the test's folder and returns its path.</summary>
    Protected Function MakeFile(name As String) As String
        Dim filePath = Path.Combine(Folder, name)
        Directory.CreateDirectory(Path.GetDirectoryName(filePath))
        File.WriteAllText(filePath, "")
        Return filePath
    End Function
End Class

''' <summary>
''' Answers the modal dialogs that a step opens (message boxes, file dialogs, frmConfig). A
''' Windows Forms timer, which also ticks inside a dialog's own message loop, hands each new
''' dialog to the next answer and keeps its caption; a dialog with no answer left gets OK.
''' </summary>
Public NotInheritable Class Dialogs
    Implements IDisposable

    Public ReadOnly Captions As New List(Of String)
    Private ReadOnly answers As Queue(Of Action(Of Form))
    Private ReadOnly seen As New List(Of Form)
    Private WithEvents timer As New Timer With {.Interval = 100}

    Public Sub New(ParamArray answers As Action(Of Form)())
        Me.answers = New Queue(Of Action(Of Form))(answers)
        timer.Start()
    End Sub

    Private Sub timer_Tick(sender As Object, e As EventArgs) Handles timer.Tick
        For Each dialog In Application.OpenForms.Cast(Of Form)().ToList()
            If dialog.Modal AndAlso Not seen.Contains(dialog) Then
                seen.Add(dialog)
                Captions.Add(dialog.Text)
                Dim answer As Action(Of Form) = If(answers.Count > 0, answers.Dequeue(), Press("OK"))
                ' Run after the tick, so that a dialog which the answer opens gets its own ticks.
                dialog.BeginInvoke(answer, dialog)
                Return
            End If
        Next
    End Sub

    ''' <summary>Presses the dialog's button with this text.</summary>
    Public Shared Function Press(text As String) As Action(Of Form)
        Return Sub(dialog) dialog.Controls.OfType(Of Button)().First(Function(button) button.Text.Replace("&", "") = text).PerformClick()
    End Function

    ''' <summary>Types a file's full path into an open file dialog and presses Open.</summary>
    Public Shared Function OpenFile(filePath As String) As Action(Of Form)
        Return Sub(dialog)
                   dialog.Controls.OfType(Of ComboBox)().First(Function(box) box.DropDownStyle = ComboBoxStyle.DropDown).Text = filePath
                   Press("Open")(dialog)
               End Sub
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class
