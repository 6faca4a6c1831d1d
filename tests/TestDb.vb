Imports FirebirdSql.Data.FirebirdClient

''' <summary>
''' A fresh Firebird database made from 003_MainWrk/db/schema.sql by createdb.sh, for the tests
''' that work on the schema. The server is the one .ci/run and the README's commands start.
''' </summary>
Public Module TestDb
    Public ReadOnly Property RepoRoot As String
        Get
            Dim d As New IO.DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
            While d IsNot Nothing AndAlso Not IO.File.Exists(IO.Path.Combine(d.FullName, "MeldeRio.sln"))
                d = d.Parent
            End While
            Return d.FullName
        End Get
    End Property

    ''' <summary>
    ''' Creates a new database for Name and returns its connection string. Each call gets a file of
    ''' its own (the server keeps a file it has open); the files of earlier runs are removed.
    ''' </summary>
    Public Function Create(ByVal Name As String) As String
        Static made As New HashSet(Of String)
        Dim dir As String = "/var/lib/firebird/3.0/data"
        If made.Add(Name) Then
            For Each old As String In IO.Directory.GetFiles(dir, "test_" & Name & "_*.fdb")
                IO.File.Delete(old)
            Next
        End If
        Dim file As String = IO.Path.Combine(dir, "test_" & Name & "_" & Guid.NewGuid().ToString("N").Substring(0, 8) & ".fdb")
        Dim psi As New ProcessStartInfo("bash", """" & IO.Path.Combine(RepoRoot, "003_MainWrk/db/createdb.sh") & """ """ & file & """")
        psi.UseShellExecute = False
        psi.RedirectStandardOutput = True
        psi.RedirectStandardError = True
        Using p As Process = Process.Start(psi)
            Dim err As String = p.StandardError.ReadToEnd() & p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            If p.ExitCode <> 0 Then Throw New Exception("createdb.sh failed: " & err)
        End Using
        Return ConnectionString(file)
    End Function

    ''' <summary>Cuts on the server every other attachment to the database of ConnectionString, as a lost network would.</summary>
    Public Sub CutAttachments(ByVal ConnectionString As String)
        Using cn As New FbConnection(ConnectionString.Replace("Pooling=true", "Pooling=false"))
            cn.Open()
            Using cmd As New FbCommand("DELETE FROM MON$ATTACHMENTS WHERE MON$ATTACHMENT_ID <> CURRENT_CONNECTION", cn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Public Function ConnectionString(ByVal File As String, Optional ByVal Host As String = "127.0.0.1", Optional ByVal Port As Integer = 3050) As String
        Return String.Format("User=SYSDBA;Password=masterkey;Database={0};DataSource={1};Port={2};Dialect=3;Charset=UTF8;Pooling=false;Connection timeout=5", File, Host, Port)
    End Function
End Module
