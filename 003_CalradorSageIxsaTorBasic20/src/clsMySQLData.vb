' Wraps a single MySqlConnection together with the current command and an optional transaction,
' and tracks whether the connection is open. Either constructor stores or builds the connection
' string, opens the connection through OpenDatabaseConnection, and prepares an empty command only
' if that succeeds. GetDataTable and GetDataReader each replace Command with a new one bound to
' the current Connection and Transaction, so a transaction has to be assigned before the query
' that should run inside it. Errors while opening or querying are rethrown, while
' CloseDatabaseConnection reports failure as False.
Imports MySql.Data.MySqlClient

Class clsMySQLData
    Private _Con As MySqlConnection
    Private _Com As MySqlCommand
    Private _Trans As MySqlTransaction

    Private _Constring As String
    Private _IsConnected As Boolean

    ''' <summary>
    ''' Constring must be set before opening, because OpenDatabaseConnection builds a new connection
    ''' from it when none exists yet; an exception while opening propagates, so no instance is
    ''' created.
    ''' </summary>
    Friend Sub New(ByVal psConstring As String)
        ' constructor

        _IsConnected = False

        Try

            Constring = psConstring

            If OpenDatabaseConnection() Then
                IsConnected = True
            End If

            If IsConnected Then
                InitCommand()
            End If

        Catch e As Exception
            Throw
        End Try


    End Sub
    ''' <summary>
    ''' Same sequence as the other constructor, but the connection string is assembled from its
    ''' parts first.
    ''' </summary>
    Friend Sub New(ByVal sServer As String, ByVal sPort As String, ByVal sDatenbank As String, ByVal sUid As String, ByVal sPassword As String)
        ' constructor

        _IsConnected = False

        Try

            Constring = BuildServerConnectionString(sServer, sPort, sDatenbank, sUid, sPassword)

            If OpenDatabaseConnection() Then
                IsConnected = True
            End If

            If IsConnected Then
                InitCommand()
            End If

        Catch e As Exception
            Throw
        End Try

    End Sub

#Region " Properties "

    Friend Property Connection() As MySqlConnection
        Get
            Return _Con
        End Get
        Set(ByVal Value As MySqlConnection)
            _Con = Value
        End Set
    End Property

    Friend Property Command() As MySqlCommand
        Get
            Return _Com
        End Get
        Set(ByVal Value As MySqlCommand)
            _Com = Value
        End Set
    End Property

    ''' <summary>
    ''' Stays Nothing unless assigned by the caller; only commands created after assignment pick it
    ''' up.
    ''' </summary>
    Friend Property Transaction() As MySqlTransaction
        Get
            Return _Trans
        End Get
        Set(ByVal Value As MySqlTransaction)
            _Trans = Value
        End Set
    End Property

    Friend Property Constring() As String
        Get
            Return _Constring
        End Get
        Set(ByVal Value As String)
            _Constring = Value
        End Set
    End Property

    Friend Property IsConnected() As Boolean
        Get
            Return _IsConnected
        End Get
        Set(ByVal Value As Boolean)
            _IsConnected = Value
        End Set
    End Property

#End Region


#Region " Methods "


    ' -------------------------------------------------
    ' BuildServerConnectionString()
    ' -------------------------------------------------
    Friend Function BuildServerConnectionString(ByVal sServer As String, ByVal sPort As String, ByVal sDatenbank As String, ByVal sUid As String, ByVal sPassword As String) As String

        Try
            ' Pure concatenation in a fixed key order, e.g. server "db" and port "3306" give
            ' "server=db;port=3306;uid=...;pwd=...;database=...; " with a trailing "; ".
            Return "server=" & sServer & ";" & "port=" & sPort & ";" & "uid=" & sUid & ";" & "pwd=" & sPassword & ";" & "database=" & sDatenbank & "; "
        Catch e As Exception
            Return String.Empty
        End Try

    End Function

    ' -------------------------------------------------
    ' OpenDatabaseConnection()
    ' -------------------------------------------------
    Friend Function OpenDatabaseConnection() As Boolean

        Try
            ' Four cases: no connection yet, closed, open or broken, and any other state such as
            ' connecting or executing, which is left untouched and reported as True.
            If Not (Connection Is Nothing) Then
                If Connection.State = ConnectionState.Closed Then
                    Connection.Open()
                    If Connection.State = ConnectionState.Open Then
                        IsConnected = True
                        Return True
                    Else
                        IsConnected = False
                        Return False
                    End If
                ElseIf Connection.State = ConnectionState.Open Or Connection.State = ConnectionState.Broken Then
                    ' An open or broken connection is closed and reopened, so calling this on a
                    ' live connection forces a fresh open.
                    Connection.Close()
                    Connection.Open()
                    If Connection.State = ConnectionState.Open Then
                        IsConnected = True
                        Return True
                    Else
                        IsConnected = False
                        Return False
                    End If
                Else
                    Return True
                End If
            Else
                ' The first call creates the connection from Constring; later calls reuse this
                ' object.
                Connection = New MySqlConnection(Constring)
                Connection.Open()
                If Connection.State = ConnectionState.Open Then
                    IsConnected = True
                    Return True
                Else
                    IsConnected = False
                    Return False
                End If
            End If

        Catch e As Exception
            Throw
        End Try

    End Function

    ' -------------------------------------------------
    ' CloseDatabaseConnection()
    ' -------------------------------------------------
    Friend Function CloseDatabaseConnection() As Boolean

        Try

            If Not (Connection Is Nothing) Then
                ' Every path except an exception resets IsConnected and returns True, even when
                ' nothing was open.
                If Not Connection.State = ConnectionState.Closed Then
                    Connection.Close()
                    IsConnected = False
                    Return True
                Else
                    IsConnected = False
                    Return True
                End If
            Else
                IsConnected = False
                Return True
            End If

        Catch e As Exception
            Return False
        End Try

    End Function

    ' -------------------------------------------------
    ' GetDataTable()
    ' -------------------------------------------------
    Friend Function GetDataTable(ByVal sSQL As String, ByVal sTablename As String) As DataTable

        Try

            ' Replaces the shared Command on each call, discarding any command text or parameters
            ' set earlier.
            Command = New MySqlCommand(sSQL, Connection, Transaction)

            Dim da As MySqlDataAdapter
            da = New MySqlDataAdapter(Command)

            Dim dt As New DataTable(sTablename)
            da.Fill(dt)

            Return dt

        Catch e As Exception
            ' Any failure is passed on to the caller.
            Throw
        End Try

    End Function

    ' -------------------------------------------------
    ' GetDataReader()
    ' -------------------------------------------------
    Friend Function GetDataReader(ByVal sSQL As String) As MySqlDataReader

        Try

            Command = New MySqlCommand(sSQL, Connection, Transaction)

            ' The returned reader keeps using the connection until the caller closes it.
            GetDataReader = Command.ExecuteReader()

        Catch e As Exception

            Throw

        End Try

    End Function


    ' -------------------------------------------------
    ' InitCommand()
    ' -------------------------------------------------
    Friend Sub InitCommand()

        Try
            ' Starts with empty command text as a placeholder bound to the current connection and
            ' transaction.
            Command = New MySqlCommand("", Connection, Transaction)
        Catch e As Exception
            Throw
        End Try

    End Sub

#End Region

End Class
