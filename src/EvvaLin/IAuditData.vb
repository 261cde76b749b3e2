' Bundles two SQL strings that are passed to IAuditing.WorkerAudit as one argument.
Imports EvvaLin.Interfaces
Namespace Global.EvvaLin
Public Interface IAuditData
  Property CacheActionsSql() As String
  Property UserAuditSql() As String
End Interface
End Namespace
