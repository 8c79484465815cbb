Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects
<DataContract(Name:="TimeStudyReadOnly", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.SystemAdministration.BusinessObjects"), _
 System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
 System.Diagnostics.DebuggerStepThrough()> _
Partial Public Class TimeStudyReadOnly
    Inherits WICBusinessObject

    ''' <summary>
    ''' DateTimeOffset keeps the UTC offset with the instant, so midnight at +02:00 is held as such
    ''' and compares equal to 22:00 UTC on the previous day.
    ''' </summary>
    Private EndDtField As Global.System.DateTimeOffset
    ''' <summary>
    ''' Decimal, so a value such as 40 is held exactly with no binary rounding.
    ''' </summary>
    Private FTEDefinitionNrField As Decimal
    Private IDField As System.Guid
    ''' <summary>
    ''' Nullable, so Nothing means no value and is distinct from Guid.Empty; ID has no such state
    ''' and is Guid.Empty when absent.
    ''' </summary>
    Private LA_IDField As Global.System.Nullable(Of Global.System.Guid)
    Private StartDtField As Global.System.DateTimeOffset
    ''' <summary>
    ''' Free text; Program.vb sets "Open" when saving.
    ''' </summary>
    Private StatusField As String
    ''' <summary>
    ''' Not nullable: when the reply leaves it out, it stays at DateTimeOffset's default, MinValue
    ''' with offset zero.
    ''' </summary>
    Private SubmissionDeadlineDtField As Global.System.DateTimeOffset

    ''' <summary>
    ''' Members serialize alphabetically, after the base contract's, which has none; ExtensionData
    ''' is inherited from WICBusinessObject.
    ''' </summary>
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
    Public Property LA_ID() As Global.System.Nullable(Of Global.System.Guid)
        Get
            Return Me.LA_IDField
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
            Me.LA_IDField = value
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
    <DataMember()> _
    Public Property SubmissionDeadlineDt() As Global.System.DateTimeOffset
        Get
            Return Me.SubmissionDeadlineDtField
        End Get
        Set(ByVal value As Global.System.DateTimeOffset)
            Me.SubmissionDeadlineDtField = value
        End Set
    End Property

End Class
