''' <summary>
''' Runs the SQL Server stand-in on a fresh database file for the tests that use data, and stops it
''' at the end; port 1433 must be free.
''' </summary>
Public NotInheritable Class StandInDatabase
    Implements IDisposable

    Public Sub New()
        Server.Start(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".db"), "dormitory.sql")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Server.Stop()
    End Sub

    ''' <summary>The rows that a query finds, each as its values' text, read through SqlClient.</summary>
    Public Shared Function Rows(ByVal query As String) As List(Of String())
        Dim found As New List(Of String())
        Using connection As New SqlConnection("server=.;database=dormitory;uid=sa;pwd=")
            connection.Open()
            Using reader As SqlDataReader = New SqlCommand(query, connection).ExecuteReader()
                Do While reader.Read()
                    found.Add(Enumerable.Range(0, reader.FieldCount).Select(Function(i) reader(i).ToString()).ToArray())
                Loop
            End Using
        End Using
        Return found
    End Function

    ''' <summary>
    ''' How many connections to the stand-in are open on this machine, as Linux lists its TCP
    ''' sockets: a closed connection goes back to its pool and is used again, a leaked one stays.
    ''' </summary>
    Public Shared Function OpenConnections() As Integer
        ' Columns: slot, local address, remote address, state; 0599 is port 1433, 01 established.
        Return IO.File.ReadAllLines("/proc/net/tcp").Select(Function(line) line.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)).Count(Function(c) c(2).EndsWith(":0599") AndAlso c(3) = "01")
    End Function

    ''' <summary>Empties both tables, then adds the departments and the students given.</summary>
    Public Shared Sub Reset(ByVal departments() As String, ParamArray students()() As String)
        Using connection As New SqlConnection("server=.;database=dormitory;uid=sa;pwd=")
            connection.Open()
            Dim command As New SqlCommand("delete from allotment; delete from department", connection)
            command.ExecuteNonQuery()
            For Each name As String In departments
                command = New SqlCommand("insert into department values(@name)", connection)
                command.Parameters.AddWithValue("@name", name)
                command.ExecuteNonQuery()
            Next
            For Each student As String() In students
                command = New SqlCommand("insert into allotment values(@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9)", connection)
                For i As Integer = 0 To 9
                    command.Parameters.AddWithValue("@p" & i, student(i))
                Next
                command.ExecuteNonQuery()
            Next
        End Using
    End Sub
End Class

<CollectionDefinition("database")>
Public Class DatabaseCollection
    Implements ICollectionFixture(Of StandInDatabase)
End Class
