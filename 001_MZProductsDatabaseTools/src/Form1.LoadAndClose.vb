' Fills the form's combo boxes on load: application names come from the Apps.txt file, and both
' server lists get the same two choices built from this computer's name; the close button ends the
' program.
Partial Public Class Form1
  Inherits GARTALIN.Windows.Forms.FormBasic


  Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
    Dim sText As String = FileIO.FileSystem.ReadAllText("Apps.txt")
    ' Splitting only on carriage return leaves a line feed at the start of each later piece of
    ' CRLF text, so Trim removes it and blank lines are skipped.
    Dim lines() As String = sText.Split(ControlChars.Cr)
    For i As Integer = 0 To lines.Length - 1
      If lines(i).Trim <> "" Then
        ComboBox1.Items.Add(lines(i).Trim)
      End If
    Next
    ' ComboBox2 needs at least one item already, or setting index 0 throws.
    ComboBox2.SelectedIndex = 0

    cbServerNames.Items.Add(My.Computer.Name & "\" & "-Enter Your Custom SQL Instance-")
    cbServerNames.Items.Add(My.Computer.Name & "\" & "MZSERVER")

    cbServerNames1.Items.Add(My.Computer.Name & "\" & "-Enter Your Custom SQL Instance-")
    cbServerNames1.Items.Add(My.Computer.Name & "\" & "MZSERVER")

  End Sub
  
  
  ''' <summary>
  ''' End stops the whole process at once, skipping normal form closing events.
  ''' </summary>
  Private Sub btnCloseMe_ClickButtonArea(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnCloseMe.ClickButtonArea
    End
  End Sub


  Private Sub TextBoxControl2_btn2Click(sender As System.Object, e As System.EventArgs)

  End Sub

  Private Sub TextBoxControl1_btn2Click(sender As System.Object, e As System.EventArgs)

  End Sub
End Class
