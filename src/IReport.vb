' Report plug-ins get the host through Initialize. ViewReport takes a report name, selection
' formula, parameter and title, and returns a Windows Forms Form for the caller to show.
Imports System.Diagnostics.CodeAnalysis

Public Interface IReport
    Sub Initialize(host As IControlCenter)

    <SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="Decommision", Justification:="Unable to change - will break compatibility.")>
    Sub Decommision()
    ReadOnly Property Name As String
    Function ViewReport(reportName As String, selectionFormula As String, parameter As String, title As String) As System.Windows.Forms.Form
End Interface
