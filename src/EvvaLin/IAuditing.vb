' Declares the audit contract: AuditAction takes a message and an integer action with optional
' extra details, and WorkerAudit takes an IAuditData holding SQL text.
Imports EvvaLin.Interfaces
Namespace Global.EvvaLin
Public Interface IAuditing
  Sub AuditAction(ByVal auditMessage As String, ByVal action As Int32, Optional ByVal ID As Int32 = 0, Optional ByVal objdb As Object = Nothing, Optional ByVal Undo As String = "", Optional ByVal secondaryIdendifier As String = "", Optional ByVal description As String = "")

  Sub WorkerAudit(ByVal data As IAuditData)
End Interface

End Namespace
