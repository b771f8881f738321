Imports System.Text.RegularExpressions

' WinForms under Mono wants one thread: the tests run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests

    Private Shared ReadOnly SourceFolder As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../src")

    <Fact>
    Public Sub EveryIdInTheSourceResolvesToAText()
        Dim ids = Directory.GetFiles(SourceFolder, "*.vb").
            SelectMany(Function(source) Regex.Matches(File.ReadAllText(source), "ResolveString\((-?\d+)\)").Cast(Of Match)()).
            Select(Function(found) CInt(found.Groups(1).Value)).Distinct().ToList()
        Assert.Equal(100, ids.Count)
        For Each id As Integer In ids
            Assert.False(String.IsNullOrEmpty(StringResolver.ResolveString(id)), id.ToString())
        Next
    End Sub

    ' The program's connection string with the test folder, where the build puts a copy of the database,
    ' for the folder of the test host that runs the tests.
    Public Shared Sub UseTestDatabase()
        Program.ConnectionString = StringResolver.ResolveString(-323215345) & AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c) & StringResolver.ResolveString(-323202324)
        Program.ActiveConnection.ConnectionString = Program.ConnectionString
    End Sub

    <Fact>
    Public Sub CommandAndAdapterWorkOnTheShippedDatabase()
        UseTestDatabase()
        Dim categories As New DataSet
        Program.CreateDataAdapter(StringResolver.ResolveString(-323206201)).Fill(categories)
        Assert.Equal(5, categories.Tables(0).Rows.Count)

        Dim command As IDbCommand = Program.CreateCommand(StringResolver.ResolveString(-323206879) & "Feet" & StringResolver.ResolveString(-323195941))
        command.Connection.Open()
        Try
            Assert.Equal(0.3048, command.ExecuteScalar())
        Finally
            command.Connection.Close()
        End Try
    End Sub

End Class
