' Holds one serialized inventory category and its child SerializedInventoryType rows as a data
' contract. Scalar members carry identity, display order, name, status, the BFEquipmentIn flag and
' insert/modify audit stamps. The current and deleted child arrays let one message carry both kept
' and removed types. Each accessor is a direct read or write of its private field, so no invariant
' between members is maintained here.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization
<System.Diagnostics.DebuggerStepThrough(), _
 DataContract(Name:="SerializedInventoryCategory", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.SystemAdministration.BusinessObjects"), _
 System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> _
Partial Public Class SerializedInventoryCategory
    Inherits WICBusinessObject

    Private BFEquipmentInField As Boolean
    ''' <summary>
    ''' The Byte range is 0 to 255. For example, CByte(300) throws OverflowException, so larger
    ''' orderings cannot be represented.
    ''' </summary>
    Private DisplaySeqNrField As Byte
    Private IDField As Global.System.Guid
    Private InsertDtField As Date
    Private InsertStfpIDField As Global.System.Guid
    Private ModifyDtField As Date
    Private ModifyStfpIDField As Global.System.Guid
    Private NameField As String
    ''' <summary>
    ''' The two SerializedInventoryType arrays are unrelated as far as this class is concerned. An
    ''' entry may sit in both, and nothing here prevents it.
    ''' </summary>
    Private SerializedInventoryTypeDeletedListField As SerializedInventoryType()
    Private SerializedInventoryTypeListField As SerializedInventoryType()
    Private StatusField As String

    ''' <summary>
    ''' A missing BFEquipmentIn element leaves the field False, since Boolean has no "unset" state.
    ''' </summary>
    <DataMember()> _
    Public Property BFEquipmentIn() As Boolean
        Get
            Return Me.BFEquipmentInField
        End Get
        Set(ByVal value As Boolean)
            Me.BFEquipmentInField = value
        End Set
    End Property
    <DataMember()> _
    Public Property DisplaySeqNr() As Byte
        Get
            Return Me.DisplaySeqNrField
        End Get
        Set(ByVal value As Byte)
            Me.DisplaySeqNrField = value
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
    ''' <summary>
    ''' Name accepts Nothing or empty text; no length or content rule applies here.
    ''' </summary>
    <DataMember()> _
    Public Property Name() As String
        Get
            Return Me.NameField
        End Get
        Set(ByVal value As String)
            Me.NameField = value
        End Set
    End Property
    ''' <summary>
    ''' The setter stores the same array instance it is given. Changing an element afterwards also
    ''' changes what this property returns.
    ''' </summary>
    <DataMember()> _
    Public Property SerializedInventoryTypeDeletedList() As SerializedInventoryType()
        Get
            Return Me.SerializedInventoryTypeDeletedListField
        End Get
        Set(ByVal value As SerializedInventoryType())
            Me.SerializedInventoryTypeDeletedListField = value
        End Set
    End Property
    ''' <summary>
    ''' This is Nothing, not an empty array, when the message omits it, so iteration needs a guard.
    ''' </summary>
    <DataMember()> _
    Public Property SerializedInventoryTypeList() As SerializedInventoryType()
        Get
            Return Me.SerializedInventoryTypeListField
        End Get
        Set(ByVal value As SerializedInventoryType())
            Me.SerializedInventoryTypeListField = value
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
