''' <summary>
''' Numbers audit levels 1 through 5 with no zero member, so an enum left at its default 0 matches
''' no named level.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage(
    "Microsoft.Design",
    "CA1008",
    Justification:="It was designed internally with no zero value initially, so including it would give the user the impression that using None would work correctly.")>
Public Enum AuditActionLevel As Integer
    Critical = 1
    Significant = 2
    Informational = 3
    Normal = 4
    Everything = 5
End Enum
