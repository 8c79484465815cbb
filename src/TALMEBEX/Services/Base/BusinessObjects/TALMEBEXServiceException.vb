Imports System.Runtime.Serialization
Namespace Global.TALMEBEX.Services.Base.BusinessObjects
    <DataContract(Name:="TALMEBEXServiceException", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects"), _
     System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Partial Public Class TALMEBEXServiceException
    End Class
End Namespace
