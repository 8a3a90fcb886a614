''' <summary>
''' Answers the modal dialogs that a click opens while it is alive: a message box is recorded and
''' closed; a file or folder dialog is recorded, given the path (if any) and confirmed.
''' </summary>
Friend Class DialogAnswers
    Implements IDisposable

    ''' <summary>
    ''' Each entry is added in the order the dialogs are answered: a message box adds its text, and
    ''' any other dialog adds its title.
    ''' </summary>
    Public ReadOnly Shown As New List(Of String)
    Private ReadOnly owner As Form
    Private ReadOnly path As String
    ''' <summary>
    ''' A modal ShowDialog blocks the click until the dialog closes, so dialogs are caught by
    ''' polling every 50 ms; the timer still ticks inside the dialog's own message loop.
    ''' </summary>
    Private WithEvents Ticker As New Timer With {.Interval = 50}

    Public Sub New(ByVal owner As Form, Optional ByVal path As String = Nothing)
        Me.owner = owner
        Me.path = path
        Ticker.Start()
    End Sub

    Private Sub Ticker_Tick(sender As Object, e As EventArgs) Handles Ticker.Tick
        ' Only the first visible form other than the owner is answered per tick, so nested dialogs
        ' are handled one at a time.
        For Each dialog As Form In Application.OpenForms
            If dialog IsNot owner AndAlso dialog.Visible Then
                Answer(dialog)
                Exit For
            End If
        Next
    End Sub

    Private Sub Answer(ByVal dialog As Form)
        ' A form with a non-public instance field named msgbox_text counts as a message box: its
        ' text is recorded and it is closed without pressing a button.
        Dim message = dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        If message IsNot Nothing Then
            Shown.Add(CStr(message.GetValue(dialog)))
            dialog.Close()
            Return
        End If
        Shown.Add(dialog.Text)
        Dim controls As New List(Of Control)(Descendants(dialog))
        ' The first editable drop-down combo box is taken as the file-name field. A dialog without
        ' one, or a call with no path, is confirmed with whatever it already holds.
        Dim name = controls.OfType(Of ComboBox).FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
        If name IsNot Nothing AndAlso path IsNot Nothing Then name.Text = path
        ' Ampersand mnemonics are stripped before matching, so "&Open" matches "Open". First
        ' throws when no such button exists.
        controls.OfType(Of Button).First(Function(b) {"Open", "Save", "OK"}.Contains(b.Text.Replace("&", ""))).PerformClick()
    End Sub

    Private Shared Iterator Function Descendants(ByVal parent As Control) As IEnumerable(Of Control)
        For Each child As Control In parent.Controls
            Yield child
            For Each grandchild In Descendants(child)
                Yield grandchild
            Next
        Next
    End Function

    ''' <summary>
    ''' Disposing the timer stops the answering; Shown can still be read afterwards.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Dispose()
    End Sub

End Class
