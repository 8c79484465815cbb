' Describes one non-serialized inventory type row for DataContractSerializer. It carries a
' description, display order, status, the StateIn flag, its own ID, an NSIC_ID reference and
' insert/modify audit stamps. Properties are plain pass-throughs over private fields.
' NonSerializedInventoryCategory carries arrays of this type, so any change to the members here
' also changes what those category messages contain.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects
<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="NonSerializedInventoryType", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.SystemAdministration.BusinessObjects")> _
Partial Public Class NonSerializedInventoryType
    Inherits WICBusinessObject

    Private DescriptionField As String
    ''' <summary>
    ''' Short allows display sequence values from -32768 to 32767, wider than the Byte that
    ''' NonSerializedInventoryCategory uses. CShort(40000) raises OverflowException.
    ''' </summary>
    Private DisplaySeqNrField As Short
    Private IDField As System.Guid
    ''' <summary>
    ''' InsertDt and ModifyDt are Date values with a Kind but no offset. Their time zone depends on
    ''' how the sender created them.
    ''' </summary>
    Private InsertDtField As Date
    Private InsertStfpIDField As System.Guid
    Private ModifyDtField As Date
    Private ModifyStfpIDField As System.Guid
    Private NSIC_IDField As System.Guid
    Private StateInField As Boolean
    Private StatusField As String

    <DataMember()> _
    Public Property Description() As String
        Get
            Return Me.DescriptionField
        End Get
        Set(ByVal value As String)
            Me.DescriptionField = value
        End Set
    End Property
    ''' <summary>
    ''' The declared type is part of the contract. Switching Short to Byte or Integer here changes
    ''' the schema, and both ends must match it.
    ''' </summary>
    <DataMember()> _
    Public Property DisplaySeqNr() As Short
        Get
            Return Me.DisplaySeqNrField
        End Get
        Set(ByVal value As Short)
            Me.DisplaySeqNrField = value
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
    Public Property InsertStfpID() As System.Guid
        Get
            Return Me.InsertStfpIDField
        End Get
        Set(ByVal value As System.Guid)
            Me.InsertStfpIDField = value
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
    Public Property ModifyStfpID() As System.Guid
        Get
            Return Me.ModifyStfpIDField
        End Get
        Set(ByVal value As System.Guid)
            Me.ModifyStfpIDField = value
        End Set
    End Property
    <DataMember()> _
    Public Property NSIC_ID() As System.Guid
        Get
            Return Me.NSIC_IDField
        End Get
        Set(ByVal value As System.Guid)
            Me.NSIC_IDField = value
        End Set
    End Property
    ''' <summary>
    ''' StateIn has no nullable form, so a missing element reads back as False.
    ''' </summary>
    <DataMember()> _
    Public Property StateIn() As Boolean
        Get
            Return Me.StateInField
        End Get
        Set(ByVal value As Boolean)
            Me.StateInField = value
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
