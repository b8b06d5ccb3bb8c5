Option Strict Off
Option Explicit On

Namespace dsNWRMeldecenterProtokollTableAdapters
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class NWRMeldecenterProtokollTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend ReadOnly Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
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
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "NWRMeldecenterProtokoll"
            tableMapping.ColumnMappings.Add("K_MeldungID", "K_MeldungID")
            tableMapping.ColumnMappings.Add("K_Datum", "K_Datum")
            tableMapping.ColumnMappings.Add("MeldungsartText", "MeldungsartText")
            tableMapping.ColumnMappings.Add("K_Seriennummer", "K_Seriennummer")
            tableMapping.ColumnMappings.Add("TransaktionsID", "TransaktionsID")
            tableMapping.ColumnMappings.Add("Statustext", "Statustext")
            tableMapping.ColumnMappings.Add("Verarbeitungstext", "Verarbeitungstext")
            tableMapping.ColumnMappings.Add("NWRFehlertext", "NWRFehlertext")
            tableMapping.ColumnMappings.Add("FehlercodeText", "FehlercodeText")
            tableMapping.ColumnMappings.Add("WeitereInformationen", "WeitereInformationen")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.Calrador.Sage.IxsaTor.Basic20.My.Settings.IxsatorConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT SlIn.K_MeldungID, SlIn.K_Datum, KatalogMeldungsart.xw_CodeName AS Meldung"& _ 
                "sartText, CASE WHEN SlIn.K_Meldungsart = '19' THEN RueckMeldung.K_Seriennummer E"& _ 
                "LSE SlIn.K_Seriennummer END AS K_Seriennummer, SlOut.TransaktionsID, SlOut.Statu"& _ 
                "stext, SlOut.Verarbeitungstext, SlOut.NWRFehlertext, KatalogFehlercode.xw_CodeNa"& _ 
                "me AS FehlercodeText, SlOut.WeitereInformationen FROM SLIn LEFT JOIN SLOut ON SL"& _ 
                "In.K_MeldungID = SLOut.MeldungID LEFT JOIN XWaffeKatalog KatalogMeldungsart ON S"& _ 
                "lIn.K_Meldungsart = KatalogMeldungsart.xw_Code AND KatalogMeldungsart.xw_ShortNa"& _ 
                "me = 'Meldungsart' LEFT JOIN XWaffeKatalog KatalogFehlercode ON SlOut.NWRFehlerc"& _ 
                "ode = KatalogFehlercode.xw_Code AND KatalogFehlercode.xw_ShortName = 'fehlernumm"& _ 
                "erkopfstelle' LEFT JOIN SlIn AS RueckMeldung ON SlIn.K_RecursiveMeldungID = Ruec"& _ 
                "kMeldung.K_MeldungID AND RueckMeldung.K_MeldungID <> 0 ORDER BY SlIn.SlInID ASC"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsNWRMeldecenterProtokoll.NWRMeldecenterProtokollDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
    End Class
    
End Namespace
