' Drives a backup-and-restore screen for two kinds of product installs. For local installs, the
' backup and restore buttons search a chosen folder tree for a product executable and then for a
' file ending in Data.db, and hand the pair of paths to mduCodes.Copy along with a progress bar.
' For network installs, the buttons connect to the master database of the chosen SQL Server
' instance with Windows authentication and run BACKUP or RESTORE commands. ComboBox1 holds the
' product and ComboBox2 the operation, and together they pick the visible tab. The remaining
' handlers only fill path boxes from file and folder dialogs.
Imports System.Data.SqlClient
Imports System.IO
Imports GARTALIN.Windows.Forms

Partial Public Class Form1
    Inherits GARTALIN.Windows.Forms.FormBasic

    ''' <summary>
    ''' Local backup: copies the product's database file to the backup path in txtTo.
    ''' </summary>
    Private Sub btnBackUpLocal_ClickButtonArea(Sender As Object, e As MouseEventArgs) Handles btnBackUpLocal.ClickButtonArea


        If txtFrom.Text.Trim() IsNot String.Empty And txtTo.Text.Trim() IsNot String.Empty Then

            ' Only the first product entry (index 0) is handled here; any other selection,
            ' including none, gets the prompt to choose a product.
            Select Case ComboBox1.SelectedIndex


                Case 0
                    ' Lists every file under the source folder, subfolders included, before any
                    ' match is tested.
                    Dim files = Microsoft.VisualBasic.FileIO.FileSystem.GetFiles _
                        (txtFrom.Text, FileIO.SearchOption.SearchAllSubDirectories)

                    For i = 0 To files.Count - 1

                        ' Matching is by substring of the full path, so any of the three
                        ' executable names anywhere in the tree counts as finding the install.
                        If files(i).Contains("ChequePrintBasic.exe") Or files(i).Contains("ChequePrintPro.exe") _
                        Or files(i).Contains("ChequePrintUltimate.exe") Then

                            ' The database is searched across the whole list, not only beside the
                            ' executable. With C:\App\ChequePrintPro.exe and
                            ' C:\App\Data\UserData.db present, the second path ends with Data.db
                            ' and is the one copied.
                            For j = 0 To files.Count - 1

                                If files(j).EndsWith("Data.db") Then

                                    Try
                                        ' Source is the found file and destination is the chosen
                                        ' backup path; the restore handler passes the same pair in
                                        ' reverse.
                                        mduCodes.Copy(files(j), txtTo.Text, ProgressBar1)
                                    Catch ex As Exception
                                        ShowMessage(Me, ex.Message)
                                    End Try
                                    ' Returns after the first candidate whether the copy worked or
                                    ' threw, so at most one file is copied.
                                    Return
                                End If

                            Next

                            ' Reached only when an executable was found but no path ends with
                            ' Data.db.
                            ShowMessage(Me, "Database file was not found.")
                            Return
                        End If

                    Next

                    ShowMessage(Me, "TelvaLin Cheque Print was not found at the selected path.")

                Case Else
                    ShowMessage(Me, "First you have to select the product from the list and then try again.", "No Product Selected")


            End Select

        End If

    End Sub

 
    ''' <summary>
    ''' Maps product plus operation to a tab. Operation 0 (backup) opens tab 1, or tab 3 when the
    ''' product text contains Network. Operation 1 (restore) opens tab 2, or tab 4 for network
    ''' products. Any other operation index leaves the tab as it is.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged

        If ComboBox1.SelectedIndex > -1 Then
            LabelControl1.Hide()

            If ComboBox2.SelectedIndex = 0 Then
                If ComboBox1.Text.Contains("Network") Then
                    TabControl1.SelectedIndex = 3  'backup server
                Else
                    TabControl1.SelectedIndex = 1 'backup
                End If

            ElseIf ComboBox2.SelectedIndex = 1 Then
                If ComboBox1.Text.Contains("Network") Then
                    TabControl1.SelectedIndex = 4 'restore server
                Else
                    TabControl1.SelectedIndex = 2 'restore
                End If
            End If

        Else
            ' With no product chosen, the hint label is shown and the tab is not changed.
            LabelControl1.Show()

        End If

    End Sub

    ''' <summary>
    ''' Local restore: copies the chosen backup file in txtbPath over the database file found under
    ''' the install folder in txtpPath, reporting progress on ProgressBar2.
    ''' </summary>
    Private Sub CButton1_ClickButtonArea(Sender As Object, e As MouseEventArgs) Handles CButton1.ClickButtonArea

        If txtpPath.Text.Trim() IsNot String.Empty And txtbPath.Text.Trim() IsNot String.Empty Then

            Select Case ComboBox1.SelectedIndex

                Case 0

                    Dim files = Microsoft.VisualBasic.FileIO.FileSystem.GetFiles _
                            (txtpPath.Text, FileIO.SearchOption.SearchAllSubDirectories)

                    For i = 0 To files.Count - 1

                        If files(i).Contains("ChequePrintBasic.exe") Or files(i).Contains("ChequePrintPro.exe") _
                        Or files(i).Contains("ChequePrintUltimate.exe") Then

                            For j = 0 To files.Count - 1

                                If files(j).EndsWith("Data.db") Then

                                    Try
                                        ' Overwrites the found database with the backup. When the
                                        ' copy throws, the handler reports it and Continue For
                                        ' moves on to the next path ending with Data.db. If every
                                        ' candidate fails, the inner loop ends and the not-found
                                        ' message follows.
                                        mduCodes.Copy(txtbPath.Text, files(j), ProgressBar2)

                                    Catch ex As Exception
                                        ShowMessage(Me, "To restore the data first, close the TelvaLin Cheque Print and then try again.")
                                        Continue For
                                    End Try

                                    ' Exit Select ends the handler after the first successful
                                    ' copy, skipping the later messages.
                                    Exit Select

                                End If

                            Next

                            ShowMessage(Me, "Database file was not found.")
                            Exit Select

                        End If

                    Next

                    ShowMessage(Me, "GARTALIN Cheque Print Basic was not found at the selected path.")

                ' Entries 1 to 3 look for a single other executable name instead of the three
                ' names above, and they show the raw exception text when a copy fails.
                Case 1

                    Dim files = Microsoft.VisualBasic.FileIO.FileSystem.GetFiles _
                           (txtpPath.Text, FileIO.SearchOption.SearchAllSubDirectories)

                    For i = 0 To files.Count - 1

                        If files(i).Contains("GARTALIN Cheque Print Ultimate.exe") Then

                            For j = 0 To files.Count - 1

                                If files(j).EndsWith("Data.db") Then

                                    Try
                                        mduCodes.Copy(txtbPath.Text, files(j), ProgressBar2)

                                    Catch ex As Exception
                                        MessageBox.Show(ex.Message)
                                        Continue For
                                    End Try

                                    Exit Select

                                End If

                            Next

                            ShowMessage(Me, "Database file was not found.")
                            Exit Select

                        End If

                    Next

                    ShowMessage(Me, "TelvaLin Password Manager Basic was not found at the selected path.")

                Case 2

                    Dim files = Microsoft.VisualBasic.FileIO.FileSystem.GetFiles _
                                       (txtpPath.Text, FileIO.SearchOption.SearchAllSubDirectories)

                    For i = 0 To files.Count - 1

                        If files(i).Contains("GARTALIN Cheque Print Ultimate.exe") Then

                            For j = 0 To files.Count - 1

                                If files(j).EndsWith("Data.db") Then

                                    Try
                                        mduCodes.Copy(txtbPath.Text, files(j), ProgressBar2)

                                    Catch ex As Exception
                                        MessageBox.Show(ex.Message)
                                        Continue For
                                    End Try

                                    Exit Select

                                End If

                            Next

                            ShowMessage(Me, "Database file was not found.")
                            Exit Select

                        End If

                    Next

                    ShowMessage(Me, "GARTALIN Cheque Print Basic was not found at the selected path.")

                Case 3

                    Dim files = Microsoft.VisualBasic.FileIO.FileSystem.GetFiles _
                                       (txtpPath.Text, FileIO.SearchOption.SearchAllSubDirectories)

                    For i = 0 To files.Count - 1

                        If files(i).Contains("GARTALIN Cheque Print Ultimate.exe") Then

                            For j = 0 To files.Count - 1

                                If files(j).EndsWith("Data.db") Then

                                    Try
                                        mduCodes.Copy(txtbPath.Text, files(j), ProgressBar2)

                                    Catch ex As Exception
                                        MessageBox.Show(ex.Message)
                                        Continue For
                                    End Try

                                    Exit Select

                                End If

                            Next

                            ShowMessage(Me, "Database file was not found.")
                            Exit Select

                        End If

                    Next

                    ShowMessage(Me, "GARTALIN Cheque Print Basic was not found at the selected path.")

                ' Entry 4 is accepted but does nothing.
                Case 4

                Case Else
                    ShowMessage(Me, "First you have to select the product from the list and then try again.", "No Product Selected")
            End Select

        End If

    End Sub

    ''' <summary>
    ''' Re-runs the operation handler first so the visible tab follows the new product, then mirrors
    ''' the product name into the four product boxes.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ComboBox2_SelectedIndexChanged(ComboBox2, Nothing)

        txtProduct1.Text = ComboBox1.Text
        txtProduct2.Text = ComboBox1.Text
        txtProduct3.Text = ComboBox1.Text
        txtProduct4.Text = ComboBox1.Text

        ' Only the two network products set a database name; for any other product, both name
        ' boxes keep whatever they held before.
        If ComboBox1.Text = "GARTALIN Cheque Print Ultimate - Network" Then
            txtDataBaseName.Text = "MZ_CHEQUEPRINT_DB"
            TextBoxControl3.Text = "MZ_CHEQUEPRINT_DB"
        ElseIf ComboBox1.Text = "GARTALIN MPOS - Network" Then
            txtDataBaseName.Text = "MZ_MPOS_DB"
            TextBoxControl3.Text = "MZ_MPOS_DB"
        End If

    End Sub

    Private Sub txtbPath_btn2Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub txtpPath_btn2Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Picks where the server backup is written. BACKUP TO DISK resolves this path on the server
    ''' machine, so a local-looking path names a folder there.
    ''' </summary>
    Private Sub txtbackTo_btn2Click(sender As Object, e As EventArgs) Handles txtbackTo.btn2Click

        Dim sf As New SaveFileDialog

        With sf
            .Filter = "MilaRia Backup File Format (*.bak)|*.bak"

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtbackTo.Text = .FileName
            End If

        End With

    End Sub

    ''' <summary>
    ''' Resets the server list to a single entry, this computer's name with the MZSERVER instance.
    ''' It also clears the current text, so the user must pick that entry.
    ''' </summary>
    Private Sub CButton2_ClickButtonArea(Sender As Object, e As MouseEventArgs) Handles CButton2.ClickButtonArea
        cbServerNames.Items.Clear()
        cbServerNames.Text = String.Empty

        Try

            If Not cbServerNames.Items.Contains(My.Computer.Name + "\MZSERVER") Then
                cbServerNames.Items.Add(My.Computer.Name + "\MZSERVER")
            End If

        Catch ex As SqlException


        Catch ex1 As Exception


        Finally

        End Try


    End Sub

    ''' <summary>
    ''' Server backup: runs only when a target path, a server and a database name are all filled in.
    ''' </summary>
    Private Sub CButton4_ClickButtonArea(Sender As Object, e As MouseEventArgs) Handles CButton4.ClickButtonArea

        If txtbackTo.Text.Trim() <> "" And Not cbServerNames.Text = "" And Not txtDataBaseName.Text = "" Then
            Try

                ' Connects to master rather than the target database, and the command runs under
                ' the signed-in Windows account.
                Using Connection As New SqlConnection("Data Source=" + Me.cbServerNames.Text + ";Database=Master;integrated security=SSPI;")
                    Connection.Open()
                    ' Both the database name and the path go in as parameters, so neither needs
                    ' quoting.
                    Dim backupCommand As New SqlCommand("backup database @DatabaseName to disk=@BackupPath", Connection)
                    backupCommand.Parameters.AddWithValue("@DatabaseName", Me.txtDataBaseName.Text)
                    backupCommand.Parameters.AddWithValue("@BackupPath", Me.txtbackTo.Text)
                    backupCommand.ExecuteNonQuery()
                End Using
                ' Shown only when the command returned without an exception; any failure,
                ' including a failed connect, goes to MsgBox instead.
                ShowMessage(Me, "DataBase successfully backed up.", "Backup Finished")
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub


    Private Sub TextBoxControl2_btn2Click_1(sender As Object, e As EventArgs) Handles TextBoxControl2.btn2Click

        Dim [of] As New OpenFileDialog

        With [of]
            .Filter = "TelvaLin Backup File Format (*.mbak)|*.mbak"
            .Multiselect = False

            If .ShowDialog() = DialogResult.OK Then
                TextBoxControl2.Text = .FileName
            End If

        End With

    End Sub

    ''' <summary>
    ''' Server restore: takes the database named in TextBoxControl3 offline, restores it from the
    ''' chosen .bak file, then brings it back online.
    ''' </summary>
    Private Sub CButton5_ClickButtonArea(Sender As Object, e As MouseEventArgs) Handles CButton5.ClickButtonArea

        Try
            Dim [of] As New OpenFileDialog
            [of].Filter = "Backup File (*.bak)|*.bak"


            If [of].ShowDialog = Windows.Forms.DialogResult.OK Then

                Dim server As String = Me.cbServerNames1.Text
                Using Connection As New SqlConnection("Data Source=" & server & ";Database=Master;integrated security=SSPI;")
                    Connection.Open()


                    ' ALTER DATABASE takes no variable for the name, so the name is bracket-quoted
                    ' with each ] doubled (a]b becomes [a]]b]). NO_WAIT makes the statement fail
                    ' at once when open transactions in other sessions would have to finish first.
                    ' That exception skips both the restore and the inner Finally, leaving the
                    ' database online, and reaches the outer Catch.
                    Dim offlineCommand As New SqlCommand("ALTER DATABASE [" + TextBoxControl3.Text.Replace("]", "]]") + "] SET Offline WITH NO_WAIT", Connection)
                    offlineCommand.ExecuteNonQuery()


                    Try
                        ' RESTORE, like BACKUP, accepts variables for the database name and the disk
                        ' path. The file picked in the dialog is restored; its path is resolved on the
                        ' server machine, not on this one.
                        Dim restoreCommand As New SqlCommand("restore database @DatabaseName from disk=@BackupPath", Connection)
                        restoreCommand.Parameters.AddWithValue("@DatabaseName", TextBoxControl3.Text)
                        restoreCommand.Parameters.AddWithValue("@BackupPath", [of].FileName)
                        restoreCommand.ExecuteNonQuery()


                    Finally
                        ' The database is brought back online whether or not the restore succeeded.
                        Dim onlineCommand As New SqlCommand("ALTER DATABASE [" + TextBoxControl3.Text.Replace("]", "]]") + "] SET Online", Connection)
                        ' If the restore threw, its exception continues to the outer Catch after
                        ' this command runs. If this command also throws, that error is the one
                        ' shown.
                        onlineCommand.ExecuteNonQuery()
                    End Try
                End Using


                ' Reached only when the offline, restore and online commands all succeeded.
                ShowMessage(Me, "DataBase restores successfully.", "Restore Finished")
            End If
        Catch ex As Exception
            ShowMessage(Me, ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the folder browser at the current source path when one is typed, and keeps the old
    ''' text if the dialog is cancelled.
    ''' </summary>
    Private Sub txtFrom_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtFrom.ButtonClick

        Dim fb As New FolderBrowserDialog

        With fb

            If txtFrom.Text.Trim() <> "" Then
                .SelectedPath = txtFrom.Text
            End If

            If .ShowDialog() = DialogResult.OK Then
                txtFrom.Text = .SelectedPath
            End If

        End With

    End Sub

    ''' <summary>
    ''' Only sets the target path; no file is written until the backup button copies into it.
    ''' </summary>
    Private Sub txtTo_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtTo.ButtonClick

        Dim sf As New SaveFileDialog

        With sf
            .Filter = "TelvaLin Password Manager Backup File Format (*.mbak)|*.mbak"

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtTo.Text = .FileName
            End If

        End With

    End Sub

    ''' <summary>
    ''' Sets the install folder for a local restore, which the restore button searches recursively.
    ''' </summary>
    Private Sub txtpPath_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtpPath.ButtonClick

        Dim fb As New FolderBrowserDialog

        With fb

            If txtpPath.Text.Trim() <> "" Then
                .SelectedPath = txtpPath.Text
            End If

            If .ShowDialog() = DialogResult.OK Then
                txtpPath.Text = .SelectedPath
            End If

        End With

    End Sub

    ''' <summary>
    ''' Sets the backup file to restore from; single selection keeps txtbPath to one path.
    ''' </summary>
    Private Sub txtbPath_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtbPath.ButtonClick

        Dim [of] As New OpenFileDialog

        With [of]
            .Filter = "TelvaLin Backup File Format (*.mbak)|*.mbak"
            .Multiselect = False

            If .ShowDialog() = DialogResult.OK Then
                txtbPath.Text = .FileName
            End If

        End With
    End Sub

End Class
