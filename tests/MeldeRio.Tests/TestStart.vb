Imports FirebirdSql.Data.FirebirdClient

' One program at a time: the start sets the program's shared variables.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Starts the program as the user does, up to the main window, on a fresh database.</summary>
Public Module TestStart
    ''' <summary>Makes a database from schema.sql, points AppConfig.nini.xml at it and runs the start; returns its connection string.</summary>
    Public Function StartProgram(ByVal Name As String) As String
        Dim cs As String = TestDb.Create(Name)
        Dim csb As New FbConnectionStringBuilder(cs)
        IO.File.WriteAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AppConfig.nini.xml"),
            "<Nini><Section Name=""Settings""><Key Name=""Locale"" Value=""en-US"" /></Section>" &
            "<Section Name=""Database""><Key Name=""DatabaseLocation"" Value=""remote"" /><Key Name=""DatabaseHost"" Value=""127.0.0.1"" />" &
            "<Key Name=""DatabaseRemotePath"" Value=""" & csb.Database & """ /><Key Name=""AutomaticBackup"" Value=""False"" /></Section></Nini>")
        If Not MeldeRio.modStart.StartUp() Then Throw New Exception("The start stopped at the login.")
        Return cs
    End Function
End Module
