' Carries one time-study activity type as a data contract. It holds short and long descriptions, a
' cost category code, a staff type code, a status, the NonSchActIn flag, its ID, and insert audit
' values with no modify pair. Each property wraps one private field with no validation, so any
' string, including Nothing, passes through unchanged.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

<DataContract(Name:="TimeStudyActivityType", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.SystemAdministration.BusinessObjects"), _
 System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
 System.Diagnostics.DebuggerStepThrough()> _
Partial Public Class TimeStudyActivityType
    Inherits WICBusinessObject

    ''' <summary>
    ''' CostCategoryCd and StaffTypeCd are free strings. This class checks neither against any set
    ''' of allowed codes.
    ''' </summary>
    Private CostCategoryCdField As String
    Private IDField As Global.System.Guid
    ''' <summary>
    ''' Only insert stamps are kept, so an edited record carries no separate modify time or modifier
    ''' in this contract.
    ''' </summary>
    Private InsertDtField As Date
    Private InsertStfpIDField As Global.System.Guid
    ''' <summary>
    ''' LongDescription and ShortDescription are independent. Setting one does not derive or
    ''' truncate the other.
    ''' </summary>
    Private LongDescriptionField As String
    ''' <summary>
    ''' A message without NonSchActIn leaves it False, since Boolean has no absent state.
    ''' </summary>
    Private NonSchActInField As Boolean
    Private ShortDescriptionField As String
    Private StaffTypeCdField As String
    Private StatusField As String

    <DataMember()> _
    Public Property CostCategoryCd() As String
        Get
            Return Me.CostCategoryCdField
        End Get
        Set(ByVal value As String)
            Me.CostCategoryCdField = value
        End Set
    End Property
    <DataMember()> _
    Public Property ID() As Global.System.Guid
        Get
            Return Me.IDField
        End Get
        Set(ByVal value As Global.System.Guid)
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
    Public Property LongDescription() As String
        Get
            Return Me.LongDescriptionField
        End Get
        Set(ByVal value As String)
            Me.LongDescriptionField = value
        End Set
    End Property
    <DataMember()> _
    Public Property NonSchActIn() As Boolean
        Get
            Return Me.NonSchActInField
        End Get
        Set(ByVal value As Boolean)
            Me.NonSchActInField = value
        End Set
    End Property
    <DataMember()> _
    Public Property ShortDescription() As String
        Get
            Return Me.ShortDescriptionField
        End Get
        Set(ByVal value As String)
            Me.ShortDescriptionField = value
        End Set
    End Property
    <DataMember()> _
    Public Property StaffTypeCd() As String
        Get
            Return Me.StaffTypeCdField
        End Get
        Set(ByVal value As String)
            Me.StaffTypeCdField = value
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

End Class
