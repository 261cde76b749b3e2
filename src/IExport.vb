' Export plugin contract: it describes an export through read-only strings for the view, export
' and summary queries, ordering, table and editable columns, plus a GroupBy number and invoicing
' and totals switches, while ExportData receives a DataSet and a target file name.
Imports System.Data

Public Interface IExport
    Sub Initialize(ByVal host As IControlCenter)

    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1704", MessageId:="Decommision", Justification:="Unable to change - will break compatibility.")> _
        Sub Decommision()

    ReadOnly Property Name() As String
    ReadOnly Property ExportItemName() As String
    ReadOnly Property ExportFormat() As String
    ReadOnly Property ViewQuery() As String
    ReadOnly Property OrderBy() As String
    ReadOnly Property TableName() As String
    ReadOnly Property GroupBy() As Integer
    ReadOnly Property ExportQuery() As String
    ReadOnly Property Invoicing() As Boolean
    ReadOnly Property Totals() As Boolean
    ReadOnly Property EditColumns() As String
    ReadOnly Property UpdateField() As String
    ReadOnly Property SummaryQuery() As String
    ReadOnly Property SummaryEnd() As String

    Sub ExportData(ByVal exportDataSet As DataSet, ByVal fileName As String)
End Interface
