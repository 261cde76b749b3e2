''' <summary>
''' ILogger offers six severity levels, each as a plain overload and a format overload, plus a
''' settable TargetClass Type; ILoggerWrapper is a single-method text sink.
''' </summary>
Public Interface ILogger
    Sub Trace(message As String)
    ''' <summary>
    ''' ParamArray arguments are typed String, so callers convert other values before passing them.
    ''' </summary>
    Sub Trace(message As String, ParamArray arguments As String())
    Sub Debug(message As String)
    Sub Debug(message As String, ParamArray arguments As String())
    Sub Info(message As String)
    Sub Info(message As String, ParamArray arguments As String())
    Sub Warn(message As String)
    Sub Warn(message As String, ParamArray arguments As String())
    ''' <summary>
    ''' The brackets are needed because Error is a Visual Basic keyword.
    ''' </summary>
    Sub [Error](message As String)
    Sub [Error](message As String, ParamArray arguments As String())
    Sub Fatal(message As String)
    Sub Fatal(message As String, ParamArray arguments As String())
    Property TargetClass As Type
End Interface

Public Interface ILoggerWrapper
    Sub LogEvent(msg As String)
End Interface
