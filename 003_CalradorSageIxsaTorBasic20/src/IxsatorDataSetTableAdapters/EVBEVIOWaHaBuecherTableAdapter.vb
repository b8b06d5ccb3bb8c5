' Reads and writes rows of the EVBEVIOWaHaBuecher SQL Server table for a typed dataset table with
' the columns Buch, Bezeichnung, Buchart and Eroeffnungsdatum. On first use, one component builds
' a connection from the application settings, a collection holding one select command, and a data
' adapter. The adapter's insert, update and delete commands compare the original values before
' they change a row. Fill and GetData run the select through the adapter. The Update overloads
' that take tables, datasets or rows let the adapter pick a command for each row, while Insert,
' Delete and the value-based Update fill those same commands' parameters by position and run them
' directly. The Connection and Transaction setters create any missing commands and then push their
' value into all of them.
Namespace IxsatorDataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class EVBEVIOWaHaBuecherTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Created on first read of Adapter and holds the insert, update and delete commands. Its
        ''' select command is not set there; Fill and GetData assign it from CommandCollection on
        ''' each call.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        ''' <summary>
        ''' Shared by every command. InitConnection creates it without opening it, and the
        ''' Connection setter replaces it.
        ''' </summary>
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        ''' <summary>
        ''' Kept only so the getter can return it; the setter copies it into every command.
        ''' </summary>
        Private _transaction As Global.System.Data.SqlClient.SqlTransaction
        
        ''' <summary>
        ''' Holds the select statements. InitCommandCollection creates exactly one, at index 0,
        ''' which Fill and GetData use.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        ''' <summary>
        ''' When True, Fill empties the target table before loading. The constructor sets it to
        ''' True.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' Clearing by default means repeated Fill calls replace the table's contents instead
            ' of loading onto rows already there.
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                ' Built on first use, so the adapter and the connection it reads are not created
                ' until a caller needs them.
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                ' The connection is created on first read but not opened. The methods below open
                ' it only for the span of one command.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' The value is stored before the adapter is touched. If the adapter does not exist
                ' yet, InitAdapter reads Connection and so picks up this new value directly, and
                ' the checks below then only repeat the assignment.
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                ' Reading CommandCollection creates the select command if needed. Once the loop
                ' runs, the select command that Fill later hands to the adapter also refers to
                ' value.
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Transaction() As Global.System.Data.SqlClient.SqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                ' This setter does not change Connection, so the commands run against the current
                ' Connection and the transaction is expected to belong to it. Assigning Nothing
                ' detaches every command from any transaction.
                Me._transaction = value
                Dim i As Integer = 0
                ' Covers the select command too, so Fill and GetData run inside the transaction as
                ' well.
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                ' Adapter is never Nothing here because its getter creates it. Only the command
                ' tests can fail, and only when a command was set to Nothing.
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                ' Built on first read. InitCommandCollection takes its connection from Connection,
                ' which may create that connection in turn.
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            ' Only the delete, insert and update commands are built here. SelectCommand stays
            ' empty until Fill or GetData assigns CommandCollection(0).
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            ' "Table" is the name the data adapter gives the first result set of a query. This
            ' maps it, and its four columns, onto the EVBEVIOWaHaBuecher table of the dataset.
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "EVBEVIOWaHaBuecher"
            tableMapping.ColumnMappings.Add("Buch", "Buch")
            tableMapping.ColumnMappings.Add("Bezeichnung", "Bezeichnung")
            tableMapping.ColumnMappings.Add("Buchart", "Buchart")
            tableMapping.ColumnMappings.Add("Eroeffnungsdatum", "Eroeffnungsdatum")
            ' Registered on the adapter so that Fill writes each result column into the typed
            ' table's column of the same name.
            Me._adapter.TableMappings.Add(tableMapping)
            ' Optimistic concurrency: the delete matches a row only if Buch and every other column
            ' still equal the values the row was loaded with. A row changed elsewhere is left
            ' alone and zero rows are reported, which Adapter.Update turns into a
            ' DBConcurrencyException.
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            ' Each nullable column uses a flag and a value. If the original Bezeichnung is
            ' Nothing, @IsNull_Bezeichnung is 1 and @Original_Bezeichnung is NULL, so only the IS
            ' NULL branch can match. If it is 'X', the flag is 0 and only [Bezeichnung] = 'X' can
            ' match. Buch has no flag, so a null value never matches.
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [dbo].[EVBEVIOWaHaBuecher] WHERE (([Buch] = @Original_Buch) AND ((@IsNull"& _ 
                "_Bezeichnung = 1 AND [Bezeichnung] IS NULL) OR ([Bezeichnung] = @Original_Beze"& _ 
                "ichnung)) AND ((@IsNull_Buchart = 1 AND [Buchart] IS NULL) OR ([Buchart] = @Ori"& _ 
                "ginal_Buchart)) AND ((@IsNull_Eroeffnungsdatum = 1 AND [Eroeffnungsdatum] IS NUL"& _ 
                "L) OR ([Eroeffnungsdatum] = @Original_Eroeffnungsdatum)))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            ' The order of these lines fixes the indexes 0 to 6 that Delete writes to by position,
            ' so reordering them breaks that method. All of them read DataRowVersion.Original, the
            ' values as loaded, not as edited.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Buch", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Buch", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            ' With sourceColumnNullMapping True, the adapter sets this Int flag itself: 1 when the
            ' row's original value is null, 0 otherwise.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Bezeichnung", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Bezeichnung", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Bezeichnung", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Bezeichnung", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Buchart", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Buchart", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Buchart", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Buchart", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Eroeffnungsdatum", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Eroeffnungsdatum", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Eroeffnungsdatum", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Eroeffnungsdatum", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' The SELECT after CR LF returns the stored row. Run by Adapter.Update, it refreshes
            ' the DataRow with what the database now holds; run by Insert through ExecuteNonQuery,
            ' its result is discarded.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[EVBEVIOWaHaBuecher] ([Buch], [Bezeichnung], [Buchart], [Eroeffnung"& _ 
                "sdatum]) VALUES (@Buch, @Bezeichnung, @Buchart, @Eroeffnungsdatum);"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT Buch, Bezeich"& _ 
                "nung, Buchart, Eroeffnungsdatum FROM EVBEVIOWaHaBuecher WHERE (Buch = @Buch)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            ' Insert parameters read the Current version, the edited values. Their order gives the
            ' indexes 0 to 3 used by Insert and by the value-based Update.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Buch", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Buch", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Bezeichnung", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Bezeichnung", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Buchart", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Buchart", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Eroeffnungsdatum", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Eroeffnungsdatum", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            ' SET may change Buch itself. The WHERE clause checks the original values as the
            ' delete does, and the closing SELECT looks the row up by the new @Buch, so a row
            ' whose Buch was changed is still found and refreshed.
            Me._adapter.UpdateCommand.CommandText = "UPDATE [dbo].[EVBEVIOWaHaBuecher] SET [Buch] = @Buch, [Bezeichnung] = @Bezeichnung, "& _ 
                "[Buchart] = @Buchart, [Eroeffnungsdatum] = @Eroeffnungsdatum WHERE (([Buch] = @O"& _ 
                "riginal_Buch) AND ((@IsNull_Bezeichnung = 1 AND [Bezeichnung] IS NULL) OR ([Bez"& _ 
                "eichnung] = @Original_Bezeichnung)) AND ((@IsNull_Buchart = 1 AND [Buchart] IS N"& _ 
                "ULL) OR ([Buchart] = @Original_Buchart)) AND ((@IsNull_Eroeffnungsdatum = 1 AND "& _ 
                "[Eroeffnungsdatum] IS NULL) OR ([Eroeffnungsdatum] = @Original_Eroeffnungsdatum)"& _ 
                "));"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT Buch, Bezeichnung, Buchart, Eroeffnungsdatum FROM EVBEVIOWaHaBuecher WH"& _ 
                "ERE (Buch = @Buch)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            ' Indexes 0 to 3 carry the new Current values, and 4 to 10 carry the Original values
            ' with their null flags. The value-based Update relies on exactly this order.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Buch", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Buch", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Bezeichnung", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Bezeichnung", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Buchart", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Buchart", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Eroeffnungsdatum", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Eroeffnungsdatum", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Buch", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Buch", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Bezeichnung", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Bezeichnung", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Bezeichnung", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Bezeichnung", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Buchart", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Buchart", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Buchart", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Buchart", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Eroeffnungsdatum", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Eroeffnungsdatum", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Eroeffnungsdatum", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Eroeffnungsdatum", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            ' Only the connection string is set here; the connection stays closed until a command
            ' or the adapter opens it.
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            ' The setting is read once, when the connection is created. A later change to the
            ' setting does not reach an existing connection.
            Me._connection.ConnectionString = Global.Calrador.Sage.IxsaTor.Basic20.My.Settings.IxsatorConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' Upper bound 0, so the array has one element.
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            ' Reading Connection may create the connection here, so the select command shares it
            ' with the adapter's commands.
            Me._commandCollection(0).Connection = Me.Connection
            ' No WHERE clause, so Fill and GetData always load every row of the table.
            Me._commandCollection(0).CommandText = "SELECT Buch, Bezeichnung, Buchart, Eroeffnungsdatum FROM dbo.EVBEVIOWaHaBuecher"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As IxsatorDataSet.EVBEVIOWaHaBuecherDataTable) As Integer
            ' Assigned on every call because InitAdapter leaves SelectCommand unset. The adapter
            ' opens and closes the connection itself when it finds it closed.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' With ClearBeforeFill False, the loaded rows go into the table alongside the rows it
            ' already holds instead of replacing them.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' The number of rows the adapter added or refreshed in dataTable.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As IxsatorDataSet.EVBEVIOWaHaBuecherDataTable
            ' Runs the same select as Fill, but into a new table, so ClearBeforeFill has no effect
            ' here.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As IxsatorDataSet.EVBEVIOWaHaBuecherDataTable = New IxsatorDataSet.EVBEVIOWaHaBuecherDataTable()
            ' The row count from Fill is discarded; callers receive only the table.
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As IxsatorDataSet.EVBEVIOWaHaBuecherDataTable) As Integer
            ' The adapter sends one insert, update or delete for each changed row, chosen by its
            ' RowState, and skips unchanged rows. The result counts affected rows, and an update
            ' or delete that affects zero rows raises a concurrency exception.
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As IxsatorDataSet) As Integer
            ' The name selects which table of the dataset is written; the dataset's other tables
            ' are not touched.
            Return Me.Adapter.Update(dataSet, "EVBEVIOWaHaBuecher")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            ' The single row is wrapped in a one-element array so the adapter's array overload
            ' handles it with the same per-row rules.
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete(ByVal Original_Buch As String, ByVal Original_Bezeichnung As String, ByVal Original_Buchart As String, ByVal Original_Eroeffnungsdatum As Global.System.Nullable(Of Date)) As Integer
            ' Buch has no null flag in the WHERE clause, so Nothing is rejected here. The other
            ' three values map Nothing to their flag pair instead.
            If (Original_Buch Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Buch")
            Else
                Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_Buch,String)
            End If
            ' Example: Delete("K1", Nothing, "A", Nothing) sets indexes 1 to 6 to 1, NULL, 0, "A",
            ' 1, NULL. It deletes only K1 rows whose Bezeichnung and Eroeffnungsdatum are NULL and
            ' whose Buchart is A.
            If (Original_Bezeichnung Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_Bezeichnung,String)
            End If
            If (Original_Buchart Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_Buchart,String)
            End If
            ' For the date the test is reversed: HasValue True gives flag 0 and the value, and no
            ' value gives flag 1 and NULL.
            If (Original_Eroeffnungsdatum.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_Eroeffnungsdatum.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            ' The state is saved so the Finally block closes only a connection this method opened.
            ' A connection the caller had opened, for example for a transaction, stays open.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            ' State is a flag set, so the And keeps only the Open bit; any state without that bit
            ' leads to Open being called.
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open
            End If
            Try 
                ' The number of rows deleted: 0 when no row still holds all the original values.
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                ' Runs even when ExecuteNonQuery throws, so a failed command does not leave open a
                ' connection that was closed before the call.
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal Buch As String, ByVal Bezeichnung As String, ByVal Buchart As String, ByVal Eroeffnungsdatum As Global.System.Nullable(Of Date)) As Integer
            ' Buch is required. Bezeichnung, Buchart and a date without a value are stored as
            ' NULL.
            If (Buch Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Buch")
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(Buch,String)
            End If
            If (Bezeichnung Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(Bezeichnung,String)
            End If
            If (Buchart Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(Buchart,String)
            End If
            If (Eroeffnungsdatum.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(Eroeffnungsdatum.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            ' The connection is opened only if closed and closed again only if this method opened
            ' it, as in Delete.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                ' Counts the rows affected by the INSERT, normally 1. The result of the closing
                ' SELECT is not read.
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal Buch As String, ByVal Bezeichnung As String, ByVal Buchart As String, ByVal Eroeffnungsdatum As Global.System.Nullable(Of Date), ByVal Original_Buch As String, ByVal Original_Bezeichnung As String, ByVal Original_Buchart As String, ByVal Original_Eroeffnungsdatum As Global.System.Nullable(Of Date)) As Integer
            ' New values go to indexes 0 to 3 as in Insert. Nothing becomes NULL, except for Buch,
            ' which throws.
            If (Buch Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Buch")
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(Buch,String)
            End If
            If (Bezeichnung Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(Bezeichnung,String)
            End If
            If (Buchart Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(Buchart,String)
            End If
            If (Eroeffnungsdatum.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(Eroeffnungsdatum.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            ' Original values go to indexes 4 to 10 with the same flag pairs as in Delete, so the
            ' row is changed only if it still holds all of them.
            If (Original_Buch Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Buch")
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(Original_Buch,String)
            End If
            If (Original_Bezeichnung Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(Original_Bezeichnung,String)
            End If
            If (Original_Buchart Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(Original_Buchart,String)
            End If
            If (Original_Eroeffnungsdatum.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(Original_Eroeffnungsdatum.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            ' Connection handling is the same as in Delete and Insert: open if closed, and close
            ' only what was opened here.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                ' The number of rows updated. 0 means no row matched the original values.
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal Bezeichnung As String, ByVal Buchart As String, ByVal Eroeffnungsdatum As Global.System.Nullable(Of Date), ByVal Original_Buch As String, ByVal Original_Bezeichnung As String, ByVal Original_Buchart As String, ByVal Original_Eroeffnungsdatum As Global.System.Nullable(Of Date)) As Integer
            ' Passes Original_Buch as the new Buch, so this overload changes the other three
            ' columns but never Buch. Original_Buch still must not be Nothing, or the called
            ' overload throws.
            Return Me.Update(Original_Buch, Bezeichnung, Buchart, Eroeffnungsdatum, Original_Buch, Original_Bezeichnung, Original_Buchart, Original_Eroeffnungsdatum)
        End Function
    End Class
    
End Namespace
