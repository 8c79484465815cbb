Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects
<DataContract(Name:="TimeStudyActivities", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.SystemAdministration.BusinessObjects"), _
 System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
 System.Diagnostics.DebuggerStepThrough()> _
Partial Public Class TimeStudyActivities
    Inherits WICBusinessObject

    ''' <summary>
    ''' Nullable, so an absent count is distinct from zero. Read Value only when HasValue is True.
    ''' </summary>
    Private ActivityCountField As Global.System.Nullable(Of Integer)
    ''' <summary>
    ''' Backing field for TS_ID; unlike ActivityCountField it is a non-nullable value type, so it
    ''' always holds some Guid.
    ''' </summary>
    Private TS_IDField As Global.System.Guid

    ''' <summary>
    ''' With no Name given, the serialized member takes the property name within the class's
    ''' DataContract namespace.
    ''' </summary>
    <DataMember()> _
    Public Property ActivityCount() As Global.System.Nullable(Of Integer)
        Get
            Return Me.ActivityCountField
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            ' Stored without validation; assigning Nothing clears the count.
            Me.ActivityCountField = value
        End Set
    End Property
    ''' <summary>
    ''' Serialized under the name TS_ID.
    ''' </summary>
    <DataMember()> _
    Public Property TS_ID() As Global.System.Guid
        Get
            Return Me.TS_IDField
        End Get
        Set(ByVal value As Global.System.Guid)
            ' Any Guid is accepted unchanged.
            Me.TS_IDField = value
        End Set
    End Property

End Class
