' Part of the SQL Server stand-in: the databases, one file <name>.mdf each in the data folder, and the
' statements that the database tool runs on them. A name or path is a @parameter or a [quoted] name.
Imports System.IO
Imports System.Text.RegularExpressions

Class Databases

    Private Const Operand As String = "(\[(?:[^\]]|\]\])*\]|@\w+)"
    Private Shared ReadOnly BackupStatement As New Regex("^\s*backup\s+database\s+" & Operand & "\s+to\s+disk\s*=\s*" & Operand & "\s*$", RegexOptions.IgnoreCase)
    Private Shared ReadOnly RestoreStatement As New Regex("^\s*restore\s+database\s+" & Operand & "\s+from\s+disk\s*=\s*" & Operand & "\s*$", RegexOptions.IgnoreCase)
    Private Shared ReadOnly AlterStatement As New Regex("^\s*alter\s+database\s+" & Operand & "\s+set\s+(offline|online)(\s+with\s+no_wait)?\s*$", RegexOptions.IgnoreCase)

    Private ReadOnly folder As String
    Private ReadOnly offline As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)

    Public Sub New(ByVal folder As String)
        Me.folder = folder
    End Sub

    ''' <summary>
    ''' BACKUP copies an online database's file to the disk path, RESTORE copies an existing, non-empty
    ''' backup file over the database's file, ALTER DATABASE takes a database offline or brings it online.
    ''' </summary>
    Public Sub Run(ByVal statement As String, ByVal parameters As Dictionary(Of String, String))
        SyncLock offline
            Dim m = BackupStatement.Match(statement)
            If m.Success Then
                Dim name = Value(m.Groups(1).Value, parameters)
                Dim database = DatabaseFile(name)
                If offline.Contains(name) Then Throw New ServerError(942, "Database '" & name & "' cannot be opened because it is offline.")
                File.Copy(database, Value(m.Groups(2).Value, parameters), True)
                Return
            End If
            m = RestoreStatement.Match(statement)
            If m.Success Then
                Dim database = DatabaseFile(Value(m.Groups(1).Value, parameters))
                Dim disk = Value(m.Groups(2).Value, parameters)
                If Not File.Exists(disk) Then Throw New ServerError(3201, "Cannot open backup device '" & disk & "': the file does not exist.")
                If New FileInfo(disk).Length = 0 Then Throw New ServerError(3241, "The media family on device '" & disk & "' is incorrectly formed.")
                File.Copy(disk, database, True)
                Return
            End If
            m = AlterStatement.Match(statement)
            If m.Success Then
                Dim name = Value(m.Groups(1).Value, parameters)
                DatabaseFile(name)
                If m.Groups(2).Value.Equals("offline", StringComparison.OrdinalIgnoreCase) Then offline.Add(name) Else offline.Remove(name)
                Return
            End If
        End SyncLock
        Throw New ServerError(102, "This server does not run the statement: " & statement)
    End Sub

    Private Function DatabaseFile(ByVal name As String) As String
        Dim database = Path.Combine(folder, name & ".mdf")
        If Not File.Exists(database) Then Throw New ServerError(911, "Database '" & name & "' does not exist.")
        Return database
    End Function

    Private Shared Function Value(ByVal operand As String, ByVal parameters As Dictionary(Of String, String)) As String
        If operand.StartsWith("@") Then Return parameters(operand)
        Return operand.Substring(1, operand.Length - 2).Replace("]]", "]")
    End Function

End Class

Class ServerError
    Inherits Exception

    Public ReadOnly Number As Integer

    Public Sub New(ByVal number As Integer, ByVal message As String)
        MyBase.New(message)
        Me.Number = number
    End Sub

End Class
