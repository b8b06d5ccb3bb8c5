''' <summary>
''' Hält für die Rückgabe ausgewählter Werte des Dialoges zur Auswahl eines Waffenbuches und dessen Buchart die Werte vor
''' </summary>
Friend Class clsSchnittstellenargumente
    ''' <summary>
    ''' Both values start as Nothing until a caller sets them. The class does no checks, so callers
    ''' read back exactly what the dialog stored.
    ''' </summary>
    Private _sBuch As String
    Private _sBuchart As String

    Public Property Buch() As String
        Get
            Return _sBuch
        End Get
        Set(ByVal value As String)
            _sBuch = value
        End Set
    End Property

    Public Property Buchart() As String
        Get
            Return _sBuchart
        End Get
        Set(ByVal value As String)
            _sBuchart = value
        End Set
    End Property

End Class

''' <summary>
''' Stellt eingebettete SQL-Funktionalität zur Verfügung
''' </summary>
Friend Class clsSQLData
    ''' <summary>
    ''' Created on first use by OpenDatabaseConnection from Constring. Every query and adapter
    ''' method below runs on this one connection, so they share its open state and the current
    ''' Transaction.
    ''' </summary>
    Private _Con As System.Data.SqlClient.SqlConnection
    Private _Com As System.Data.SqlClient.SqlCommand
    ''' <summary>
    ''' Stays Nothing unless a caller assigns it. Each command built below takes whatever value it
    ''' holds at that moment.
    ''' </summary>
    Private _Trans As System.Data.SqlClient.SqlTransaction
    Private _Constring As String
    ''' <summary>
    ''' Holds the last result set by OpenDatabaseConnection or CloseDatabaseConnection. Nothing
    ''' refreshes it if the connection drops on its own.
    ''' </summary>
    Private _IsConnected As Boolean = False

    ''' <summary>
    ''' Initialisiert ein neues Objekt der Klasse clsSQLData.vb mit Benutzer-bestimmter Verbindung
    ''' </summary>
    ''' <param name="psConstring">Die korrekte Datenbank-Verbindung zu unserem IxsaTor-Server</param>
    Friend Sub New(ByVal psConstring As String)
        ' Constring must be set before OpenDatabaseConnection, because that method builds the
        ' connection from it while Connection is still Nothing. A failing Open throws out of the
        ' constructor. If Open returns without reaching the Open state, IsConnected stays False
        ' and Command stays Nothing.
        Try
            Constring = psConstring
            If OpenDatabaseConnection() Then
                IsConnected = True
            End If
            If IsConnected Then
                InitCommand()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Initialisiert ein neues Objekt der Klasse clsSQLData.vb
    ''' </summary>
    Friend Sub New(ByVal sServer As String, ByVal sDatabase As String)
        Try
            ' Windows-authentication variant, in the same order as the first constructor: build
            ' the string, open the connection, then create the empty default command.
            Constring = BuildWindowsConnectionString(sServer, sDatabase)
            If OpenDatabaseConnection() Then
                IsConnected = True
            End If
            If IsConnected Then InitCommand()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Initialisiert ein neues Objekt der Klasse clsSQLData.vb
    ''' </summary>
    Friend Sub New(ByVal sServer As String, ByVal sDatabase As String, ByVal sUsername As String, ByVal sPassword As String)
        Try
            ' SQL Server login variant. The user name and password are concatenated into the
            ' connection string as given, without quoting or escaping.
            Constring = BuildServerConnectionString(sServer, sDatabase, sUsername, sPassword)
            If OpenDatabaseConnection() Then
                IsConnected = True
            End If
            If IsConnected Then
                InitCommand()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' The setter only stores the object. IsConnected is not updated, and later calls simply use
    ''' whichever connection is assigned.
    ''' </summary>
    Friend Property Connection() As System.Data.SqlClient.SqlConnection
        Get
            Return _Con
        End Get
        Set(ByVal value As System.Data.SqlClient.SqlConnection)
            _Con = value
        End Set
    End Property

    ''' <summary>
    ''' GetDataTable, GetDataReader, GetAdapterAndTable, GetAdapterTableBuilder and InitCommand
    ''' replace this with the command they build. The Get...FromDB helpers use their own local
    ''' command instead.
    ''' </summary>
    Friend Property Command() As System.Data.SqlClient.SqlCommand
        Get
            Return _Com
        End Get
        Set(ByVal value As System.Data.SqlClient.SqlCommand)
            _Com = value
        End Set
    End Property

    ''' <summary>
    ''' Commands read this only when they are constructed. Assigning a new transaction later reaches
    ''' existing generated commands only through SetTransactionToCommands, which
    ''' UpdateAdapterTableBuilderInTransaction calls.
    ''' </summary>
    Friend Property Transaction() As System.Data.SqlClient.SqlTransaction
        Get
            Return _Trans
        End Get
        Set(ByVal value As System.Data.SqlClient.SqlTransaction)
            _Trans = value
        End Set
    End Property

    ''' <summary>
    ''' Only read when OpenDatabaseConnection creates a new connection. Changing it afterwards does
    ''' not affect an existing Connection.
    ''' </summary>
    Friend Property Constring() As String
        Get
            Return _Constring
        End Get
        Set(ByVal value As String)
            _Constring = value
        End Set
    End Property

    Friend Property IsConnected() As Boolean
        Get
            Return _IsConnected
        End Get
        Set(ByVal value As Boolean)
            _IsConnected = value
        End Set
    End Property

    ''' <summary>
    ''' Erstellt Verbindungs-String für Windows-Authentifizierung
    ''' </summary>
    Friend Function BuildWindowsConnectionString(ByVal sServer As String, ByVal sDatabase As String) As String
        Try
            ' Example: server SRV01 and database IxsaTor give "Data Source=SRV01;Initial
            ' Catalog=IxsaTor;Integrated Security=SSPI;". A Nothing argument concatenates as
            ' empty text.
            Return "Data Source=" & sServer & ";" & _
                   "Initial Catalog=" & sDatabase & ";" & _
                   "Integrated Security=SSPI;"
        Catch
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Erstellt Verbindungs-String für Server (SQL-Server)-Authentifizierung
    ''' </summary>
    Friend Function BuildServerConnectionString(ByVal sServer As String, ByVal sDatabase As String, ByVal sUsername As String, ByVal sPassword As String) As String
        Try
            ' Example: server SRV01, database IxsaTor, user app and password pw give "Data
            ' Source=SRV01;Initial Catalog=IxsaTor;User ID=app;Password=pw;".
            Return "Data Source=" & sServer & ";" & _
                   "Initial Catalog=" & sDatabase & ";" & _
                   "User ID=" & sUsername & ";" & _
                   "Password=" & sPassword & ";"
        Catch
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Öffnet bei Bedarf die DB-Connection
    ''' </summary>
    Friend Function OpenDatabaseConnection() As Boolean
        ' Returns True when the connection is usable. It creates the connection from Constring on
        ' first use, reopens a Closed one, and closes then reopens a Broken one. Open failures
        ' such as a bad server or login propagate as exceptions rather than giving False.
        Try
            If Me.Connection IsNot Nothing Then
                If Me.Connection.State = ConnectionState.Closed Then
                    Me.Connection.Open()
                    If Me.Connection.State = ConnectionState.Open Then
                        Me.IsConnected = True
                        Return True
                    Else
                        Me.IsConnected = False
                        Return False
                    End If
                ElseIf Me.Connection.State = ConnectionState.Broken Then
                    ' A Broken connection is closed first because Open throws on a connection that
                    ' is not Closed.
                    Me.Connection.Close()
                    Me.Connection.Open()
                    If Me.Connection.State = ConnectionState.Open Then
                        Me.IsConnected = True
                        Return True
                    Else
                        Me.IsConnected = False
                        Return False
                    End If
                Else
                    ' Open, Connecting, Executing or Fetching states are reported as connected without
                    ' touching the connection or IsConnected.
                    Return True
                End If
            Else
                ' First call: the connection object is created here, so Constring must already
                ' hold a valid connection string.
                Me.Connection = New System.Data.SqlClient.SqlConnection(Constring)
                Me.Connection.Open()
                If Me.Connection.State = ConnectionState.Open Then
                    Me.IsConnected = True
                    Return True
                Else
                    Me.IsConnected = False
                    Return False
                End If
            End If

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Schließt die DB-Connection
    ''' </summary>
    Friend Function CloseDatabaseConnection() As Boolean
        ' Returns True for an open connection, an already closed one and a missing one, and sets
        ' IsConnected to False in each case. Only an exception from Close yields False. The
        ' connection object is kept, so a later OpenDatabaseConnection reopens it through the
        ' Closed branch.
        Try
            If Not Connection Is Nothing Then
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
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Holt Wert eines bestimmten Feldes einer Tabelle als String
    ''' </summary>
    Friend Function GetStringFromDB(ByVal psTabelle As String, ByVal psSpalte As String, ByVal psWhere As String) As String
        ' Builds the query by plain concatenation, so psWhere must be a complete SQL condition
        ' with its own quoting. Example: table Waffen, column Bezeichnung and where Id=5 give
        ' "SELECT Bezeichnung AS Result FROM Waffen WHERE Id=5".
        Try
            Dim sResult As String = ""
            Dim sSQL As String = "SELECT " & psSpalte & " AS Result FROM " & psTabelle & " WHERE " & psWhere

            ' If OpenDatabaseConnection returns False, no query runs and the default empty string
            ' is returned.
            If Me.OpenDatabaseConnection Then
                Using sqlCom As New System.Data.SqlClient.SqlCommand(sSQL, Me.Connection, Me.Transaction)

                    Using sqlRead As System.Data.SqlClient.SqlDataReader = sqlCom.ExecuteReader

                        ' Only the first row is read. No row gives an empty string, and a database
                        ' NULL also becomes empty text because Convert.ToString turns DBNull into
                        ' String.Empty.
                        If sqlRead.HasRows Then
                            sqlRead.Read()
                            sResult = Convert.ToString(sqlRead("Result"))
                        End If

                    End Using

                End Using
            End If
            Return sResult
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Holt Wert eines bestimmten Feldes einer Tabelle als Integer
    ''' </summary>
    Friend Function GetIntFromDB(ByVal psTabelle As String, ByVal psSpalte As String, ByVal psWhere As String) As Integer
        ' Same query shape as GetStringFromDB. No row returns 0, so a missing row and a stored 0
        ' cannot be told apart.
        Try
            Dim nResult As Integer = 0
            Dim sSQL As String = "SELECT " & psSpalte & " AS Result FROM " & psTabelle & " WHERE " & psWhere

            If Me.OpenDatabaseConnection Then
                Using sqlCom As New System.Data.SqlClient.SqlCommand(sSQL, Me.Connection, Me.Transaction)

                    Using sqlRead As System.Data.SqlClient.SqlDataReader = sqlCom.ExecuteReader

                        If sqlRead.HasRows Then
                            sqlRead.Read()
                            ' Convert.ToInt32 throws for a database NULL and for values outside
                            ' the Int32 range. Numeric text such as "42" is parsed, and fractional
                            ' values round half to even, so 2.5 becomes 2 and 3.5 becomes 4.
                            nResult = Convert.ToInt32(sqlRead("Result"))
                        End If

                    End Using

                End Using
            End If
            Return nResult

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Holt Wert eines bestimmten Feldes einer Tabelle als Objekt
    ''' </summary>
    Friend Function GetObjectFromDB(ByVal psSpalte As String, ByVal psTabelle As String, ByVal psWhere As String) As Object
        ' The parameter order differs from the other two getters: column first, then table. No row
        ' returns Nothing, while a database NULL returns DBNull.Value, so callers can distinguish
        ' the two.
        Try
            Dim oResult As Object = Nothing
            Dim sSQL As String = "SELECT " & psSpalte & " AS Result FROM " & psTabelle & " WHERE " & psWhere

            If Me.OpenDatabaseConnection Then
                Using sqlCom As New System.Data.SqlClient.SqlCommand(sSQL, Me.Connection, Me.Transaction)

                    Using sqlRead As System.Data.SqlClient.SqlDataReader = sqlCom.ExecuteReader

                        If sqlRead.HasRows Then
                            sqlRead.Read()
                            oResult = sqlRead("Result")
                        End If

                    End Using

                End Using
            End If
            Return oResult

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Holt eine Tabelle als DataTable
    ''' </summary>
    Friend Function GetDataTable(ByVal sSQL As String, ByVal sTablename As String) As DataTable
        ' Does not call OpenDatabaseConnection. Fill opens a closed connection itself and closes
        ' it again afterwards. Any failure is passed on to the caller, and the new
        ' command replaces Me.Command.
        Try
            Dim Dtb As DataTable
            Dim Adt As SqlClient.SqlDataAdapter
            Me.Command = New SqlClient.SqlCommand(sSQL, Me.Connection, Me.Transaction)
            Adt = New SqlClient.SqlDataAdapter(Me.Command)
            ' sTablename only names the DataTable in memory. The SQL text alone decides which rows
            ' and columns are read.
            Dtb = New DataTable(sTablename)
            Adt.Fill(Dtb)
            Return Dtb
        Catch
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Holt eine Tabelle als DataReader
    ''' </summary>
    Friend Function GetDataReader(ByVal sSQL As String) As SqlClient.SqlDataReader
        ' The connection must already be open, because ExecuteReader does not open it. The caller
        ' owns the reader and must close it. While it is open, no other command can run on this
        ' connection unless MARS is enabled. Any failure is passed on to the caller.
        Try
            Dim Dtr As SqlClient.SqlDataReader
            Me.Command = New SqlClient.SqlCommand(sSQL, Me.Connection, Me.Transaction)
            Dtr = Me.Command.ExecuteReader()
            Return Dtr
        Catch
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Holt eine Tabelle inkl. Adapter als tSQLData_AdapterAndTable
    ''' </summary>
    Friend Function GetAdapterAndTable(ByVal sSQL As String, ByVal sTablename As String) As tSQLData_AdapterAndTable
        ' Unlike the sibling methods, this swallows any failure and returns Nothing. Callers must
        ' check for Nothing before using Adapter or Table. The adapter keeps Me.Command as its
        ' SELECT, which UpdateAdapterAndTable later builds its write commands from.
        Try
            Dim Adt As System.Data.SqlClient.SqlDataAdapter
            Dim Dtb As System.Data.DataTable

            Me.Command = New System.Data.SqlClient.SqlCommand(sSQL, Me.Connection, Me.Transaction)
            Adt = New System.Data.SqlClient.SqlDataAdapter(Me.Command)
            Dtb = New System.Data.DataTable(sTablename)
            Adt.Fill(Dtb)

            Return New tSQLData_AdapterAndTable(Adt, Dtb)
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Holt Adapter und Tabelle, Adapter durch SQLCommandBuilder verstärkt
    ''' </summary>
    Friend Function GetAdapterTableBuilder(ByVal sSQL As String, ByVal sTablename As String) As tSQLData_AdapterTableBuilder
        ' The SELECT must read a single table and return a primary key or unique column. The
        ' tSQLData_AdapterTableBuilder constructor asks SqlCommandBuilder for insert, update and
        ' delete commands, and that throws otherwise. Any failure propagates.
        Try
            Dim Adt As System.Data.SqlClient.SqlDataAdapter
            Dim Dtb As System.Data.DataTable

            Me.Command = New System.Data.SqlClient.SqlCommand(sSQL, Me.Connection, Me.Transaction)
            Adt = New System.Data.SqlClient.SqlDataAdapter(Me.Command)
            Dtb = New System.Data.DataTable(sTablename)
            Adt.Fill(Dtb)

            Return New tSQLData_AdapterTableBuilder(Adt, Dtb)
        Catch
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Aktualisiert die Datenbank anhand eines SQLCommandBuilder-erweiterten Adapters
    ''' </summary>
    Friend Function UpdateAdapterAndTable(ByVal oData As tSQLData_AdapterAndTable) As Boolean
        Try
            ' The command builder is created only at update time and attaches itself to the
            ' adapter, so Update can generate INSERT, UPDATE and DELETE statements from the
            ' adapter's SELECT. OverwriteChanges matches rows by primary key only, so values
            ' changed by others since the read are overwritten.
            Dim Builder As New System.Data.SqlClient.SqlCommandBuilder(oData.Adapter)
            Builder.ConflictOption = System.Data.ConflictOption.OverwriteChanges
            ' Only rows in the Added, Modified or Deleted state are sent to the database.
            ' Unchanged rows cause no statements.
            oData.Adapter.Update(oData.Table)

            Return True

        Catch
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Aktualisiert die Datenbank anhand eines SQLCommandBuilder-erweiterten Adapters
    ''' </summary>
    Friend Function UpdateAdapterTableBuilder(ByVal oData As tSQLData_AdapterTableBuilder) As Boolean
        ' Uses the commands already generated in the tSQLData_AdapterTableBuilder constructor.
        ' Their Transaction is whatever was last assigned to them, if anything.
        Try
            'Zeilen aktualisieren
            oData.Adapter.Update(oData.Table)
            Return True

        Catch
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Aktualisiert die Datenbank anhand eines SQLCommandBuilder-erweiterten Adapters mit Transaction
    ''' </summary>
    Friend Function UpdateAdapterTableBuilderInTransaction(ByVal oData As tSQLData_AdapterTableBuilder) As Boolean
        ' The current Transaction is copied onto the three generated commands before Update. When
        ' it is Nothing, they run outside any transaction. Commit or rollback is left to the
        ' caller, including after an exception from Update.
        Try
            'Zeilen aktualisieren
            oData.SetTransactionToCommands(Transaction)
            oData.Adapter.Update(oData.Table)
            Return True
        Catch
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Creates an empty default command on the shared connection with the current Transaction. The
    ''' constructors call it only after the connection has opened.
    ''' </summary>
    Friend Sub InitCommand()
        Try
            Command = New SqlClient.SqlCommand("", Connection, Transaction)
        Catch
            Throw
        End Try
    End Sub
End Class

''' <summary>
''' Hält Adapter, Tabelle und die per SQLCommandBuilder erzeugten Befehle einer Abfrage vor
''' </summary>
Friend Class tSQLData_AdapterTableBuilder
    ''' <summary>
    ''' Forwards the adapter's RowUpdating event. Subscribers can inspect or change each row's
    ''' command, or set e.Status, just before Update sends that row.
    ''' </summary>
    Friend Event Adapter_RowUpdating(ByVal sender As Object, ByVal e As System.Data.SqlClient.SqlRowUpdatingEventArgs)

    ''' <summary>
    ''' WithEvents lets _Adapter_RowUpdating handle this adapter's events. Assigning another adapter
    ''' through Adapter moves the handler to the new one.
    ''' </summary>
    Private WithEvents _Adapter As System.Data.SqlClient.SqlDataAdapter
    Private _Table As System.Data.DataTable
    Private _Builder As System.Data.SqlClient.SqlCommandBuilder
    Private _DeleteCommand As System.Data.SqlClient.SqlCommand
    Private _InsertCommand As System.Data.SqlClient.SqlCommand
    Private _UpdateCommand As System.Data.SqlClient.SqlCommand

    ''' <summary>
    ''' The builder must be created after Adapter is set because it derives its statements from the
    ''' adapter's SELECT. The Get...Command calls generate the statements at once, so a SELECT
    ''' without key columns fails here rather than at Update.
    ''' </summary>
    Friend Sub New(ByVal oAdt As System.Data.SqlClient.SqlDataAdapter, ByVal oDtb As System.Data.DataTable)
        Try
            Adapter = oAdt
            Table = oDtb
            Builder = New System.Data.SqlClient.SqlCommandBuilder(Adapter)
            Builder.ConflictOption = System.Data.ConflictOption.OverwriteChanges
            DeleteCommand = Builder.GetDeleteCommand()
            InsertCommand = Builder.GetInsertCommand()
            UpdateCommand = Builder.GetUpdateCommand()
        Catch
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Assigns one transaction, or Nothing, to all three generated commands. A transaction
    ''' belonging to a different connection than the commands makes their next execution fail.
    ''' </summary>
    Friend Sub SetTransactionToCommands(ByVal Trans As System.Data.SqlClient.SqlTransaction)
        Try
            DeleteCommand.Transaction = Trans
            InsertCommand.Transaction = Trans
            UpdateCommand.Transaction = Trans
        Catch
            Throw
        End Try
    End Sub


    Friend Property Adapter() As System.Data.SqlClient.SqlDataAdapter
        Get
            Return _Adapter
        End Get
        Set(ByVal value As System.Data.SqlClient.SqlDataAdapter)
            _Adapter = value
        End Set
    End Property

    Friend Property Table() As System.Data.DataTable
        Get
            Return _Table
        End Get
        Set(ByVal value As System.Data.DataTable)
            _Table = value
        End Set
    End Property

    Friend Property Builder() As System.Data.SqlClient.SqlCommandBuilder
        Get
            Return _Builder
        End Get
        Set(ByVal value As System.Data.SqlClient.SqlCommandBuilder)
            _Builder = value
        End Set
    End Property

    Friend Property DeleteCommand() As System.Data.SqlClient.SqlCommand
        Get
            Return _DeleteCommand
        End Get
        Set(ByVal value As System.Data.SqlClient.SqlCommand)
            _DeleteCommand = value
        End Set
    End Property

    Friend Property InsertCommand() As System.Data.SqlClient.SqlCommand
        Get
            Return _InsertCommand
        End Get
        Set(ByVal value As System.Data.SqlClient.SqlCommand)
            _InsertCommand = value
        End Set
    End Property

    Friend Property UpdateCommand() As System.Data.SqlClient.SqlCommand
        Get
            Return _UpdateCommand
        End Get
        Set(ByVal value As System.Data.SqlClient.SqlCommand)
            _UpdateCommand = value
        End Set
    End Property

    ''' <summary>
    ''' Passes the adapter's sender and arguments through unchanged. With no subscriber attached,
    ''' RaiseEvent does nothing.
    ''' </summary>
    Friend Sub _Adapter_RowUpdating(ByVal sender As Object, ByVal e As System.Data.SqlClient.SqlRowUpdatingEventArgs) Handles _Adapter.RowUpdating
        RaiseEvent Adapter_RowUpdating(sender, e)
    End Sub
End Class

''' <summary>
''' Hält Adapter und Tabelle einer Abfrage vor
''' </summary>
Friend Class tSQLData_AdapterAndTable
    ''' <summary>
    ''' Keeps the adapter that filled the table next to the table itself, so UpdateAdapterAndTable
    ''' can write changes back through the same SELECT.
    ''' </summary>
    Private _Adapter As System.Data.SqlClient.SqlDataAdapter
    Private _Table As System.Data.DataTable

    Friend Sub New(ByVal oAdt As System.Data.SqlClient.SqlDataAdapter, ByVal oDtb As System.Data.DataTable)
        Try
            Adapter = oAdt
            Table = oDtb
        Catch
            Throw
        End Try
    End Sub

    Friend Property Adapter() As System.Data.SqlClient.SqlDataAdapter
        Get
            Return _Adapter
        End Get
        Set(ByVal value As System.Data.SqlClient.SqlDataAdapter)
            _Adapter = value
        End Set
    End Property

    Friend Property Table() As System.Data.DataTable
        Get
            Return _Table
        End Get
        Set(ByVal value As System.Data.DataTable)
            _Table = value
        End Set
    End Property
End Class
