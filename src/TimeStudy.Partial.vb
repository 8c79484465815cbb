' Represents one time study as a data contract. It carries the period (StartDt, EndDt), a
' SubmissionDeadlineDt, the decimal FTEDefinitionNr, a status, an optional LA_ID reference, audit
' stamps, and two arrays of TimeStudyActivities, current and deleted. Accessors copy values
' straight through, so no rule ties the dates together here. An EndDt earlier than StartDt, or a
' deadline before the start, is stored exactly as given.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization
<DataContract(Name:="TimeStudy", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.SystemAdministration.BusinessObjects"), _
 System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
 System.Diagnostics.DebuggerStepThrough()> _
Partial Public Class TimeStudy
    Inherits WICBusinessObject

    ''' <summary>
    ''' The study dates are DateTimeOffset and keep their UTC offset, while InsertDt and ModifyDt
    ''' are plain Date. Comparing the two kinds needs a conversion first. For example, 09:00 at
    ''' +02:00 and 07:00 at +00:00 are the same instant, and DateTimeOffset equality treats them as
    ''' equal.
    ''' </summary>
    Private EndDtField As Global.System.DateTimeOffset
    ''' <summary>
    ''' Decimal keeps base-10 values such as 0.75 exact. Sums of these figures therefore avoid the
    ''' binary rounding error that Double would introduce.
    ''' </summary>
    Private FTEDefinitionNrField As Decimal
    Private IDField As System.Guid
    Private InsertDtField As Date
    Private InsertStfpIDField As Global.System.Guid
    ''' <summary>
    ''' LA_ID may carry no value. Read HasValue before Value, because Value throws
    ''' InvalidOperationException when the value is empty.
    ''' </summary>
    Private LA_IDField As Global.System.Nullable(Of Global.System.Guid)
    Private ModifyDtField As Date
    Private ModifyStfpIDField As Global.System.Guid
    Private StartDtField As Global.System.DateTimeOffset
    Private StatusField As String
    Private SubmissionDeadlineDtField As Global.System.DateTimeOffset
    ''' <summary>
    ''' Current and deleted activity arrays are held independently. Nothing here removes an item
    ''' from one list when it is added to the other.
    ''' </summary>
    Private TimeStudyActivitiesDeletedListField As TimeStudyActivities()
    Private TimeStudyActivitiesListField As TimeStudyActivities()

    <DataMember()> _
    Public Property EndDt() As Global.System.DateTimeOffset
        Get
            Return Me.EndDtField
        End Get
        Set(ByVal value As Global.System.DateTimeOffset)
            Me.EndDtField = value
        End Set
    End Property
    <DataMember()> _
    Public Property FTEDefinitionNr() As Decimal
        Get
            Return Me.FTEDefinitionNrField
        End Get
        Set(ByVal value As Decimal)
            Me.FTEDefinitionNrField = value
        End Set
    End Property
    <DataMember()> _
    Public Property ID() As System.Guid
        Get
            Return Me.IDField
        End Get
        Set(ByVal value As System.Guid)
            Me.IDField = value
        End Set
    End Property
    <DataMember()> _
    Public Property InsertDt() As Date
        Get
            Return Me.InsertDtField
        End Get
        Set(ByVal value As Date)
            Me.InsertDtField = value
        End Set
    End Property
    <DataMember()> _
    Public Property InsertStfpID() As Global.System.Guid
        Get
            Return Me.InsertStfpIDField
        End Get
        Set(ByVal value As Global.System.Guid)
            Me.InsertStfpIDField = value
        End Set
    End Property
    <DataMember()> _
    Public Property LA_ID() As Global.System.Nullable(Of Global.System.Guid)
        Get
            Return Me.LA_IDField
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
            Me.LA_IDField = value
        End Set
    End Property
    <DataMember()> _
    Public Property ModifyDt() As Date
        Get
            Return Me.ModifyDtField
        End Get
        Set(ByVal value As Date)
            Me.ModifyDtField = value
        End Set
    End Property
    <DataMember()> _
    Public Property ModifyStfpID() As Global.System.Guid
        Get
            Return Me.ModifyStfpIDField
        End Get
        Set(ByVal value As Global.System.Guid)
            Me.ModifyStfpIDField = value
        End Set
    End Property
    <DataMember()> _
    Public Property StartDt() As Global.System.DateTimeOffset
        Get
            Return Me.StartDtField
        End Get
        Set(ByVal value As Global.System.DateTimeOffset)
            Me.StartDtField = value
        End Set
    End Property
    <DataMember()> _
    Public Property Status() As String
        Get
            Return Me.StatusField
        End Get
        Set(ByVal value As String)
            Me.StatusField = value
        End Set
    End Property
    ''' <summary>
    ''' Like StartDt and EndDt, the deadline carries its own offset. Two deadlines in different
    ''' offsets still compare by their UTC instant.
    ''' </summary>
    <DataMember()> _
    Public Property SubmissionDeadlineDt() As Global.System.DateTimeOffset
        Get
            Return Me.SubmissionDeadlineDtField
        End Get
        Set(ByVal value As Global.System.DateTimeOffset)
            Me.SubmissionDeadlineDtField = value
        End Set
    End Property
    <DataMember()> _
    Public Property TimeStudyActivitiesDeletedList() As TimeStudyActivities()
        Get
            Return Me.TimeStudyActivitiesDeletedListField
        End Get
        Set(ByVal value As TimeStudyActivities())
            Me.TimeStudyActivitiesDeletedListField = value
        End Set
    End Property
    ''' <summary>
    ''' The array is stored by reference, and it is Nothing rather than empty when absent from a
    ''' message.
    ''' </summary>
    <DataMember()> _
    Public Property TimeStudyActivitiesList() As TimeStudyActivities()
        Get
            Return Me.TimeStudyActivitiesListField
        End Get
        Set(ByVal value As TimeStudyActivities())
            Me.TimeStudyActivitiesListField = value
        End Set
    End Property

End Class
