' Holds one non-serialized inventory category and its child types as a data contract for
' DataContractSerializer. Scalar properties carry identity, display order, status, the
' BFEquipmentIn flag and insert/modify audit values. Two NonSerializedInventoryType arrays carry
' the children: one for current entries and one for entries marked deleted, so a single message
' can describe both at once. Accessors store and return values directly, with no checks and no
' copying.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects
<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="NonSerializedInventoryCategory", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.SystemAdministration.BusinessObjects"), _
 System.Diagnostics.DebuggerStepThrough()> _
Partial Public Class NonSerializedInventoryCategory
    Inherits WICBusinessObject

    Private BFEquipmentInField As Boolean
    ''' <summary>
    ''' Byte limits the display sequence to 0 through 255. Converting a larger number, such as
    ''' CByte(256), raises OverflowException before the setter runs.
    ''' </summary>
    Private DisplaySeqNrField As Byte
    Private IDField As Global.System.Guid
    Private InsertDtField As Date
    Private InsertStfpIDField As Global.System.Guid
    Private ModifyDtField As Date
    Private ModifyStfpIDField As Global.System.Guid
    Private NameField As String
    ''' <summary>
    ''' The deleted list and the current list are independent arrays. Nothing in this class stops an
    ''' item from appearing in both, or moves items from one to the other.
    ''' </summary>
    Private NonSerializedInventoryTypeDeletedListField As NonSerializedInventoryType()
    Private NonSerializedInventoryTypeListField As NonSerializedInventoryType()
    Private StatusField As String

    ''' <summary>
    ''' A Boolean cannot be absent, so a message without this element leaves it False.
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
    ''' <summary>
    ''' ModifyDt is a Date, which has a Kind but no UTC offset. How the stamp relates to UTC depends
    ''' on how the sender built the value.
    ''' </summary>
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
    Public Property Name() As String
        Get
            Return Me.NameField
        End Get
        Set(ByVal value As String)
            Me.NameField = value
        End Set
    End Property
    ''' <summary>
    ''' The setter keeps the caller's array reference, not a copy. Later changes to its elements
    ''' through either reference are seen by both.
    ''' </summary>
    <DataMember()> _
    Public Property NonSerializedInventoryTypeDeletedList() As NonSerializedInventoryType()
        Get
            Return Me.NonSerializedInventoryTypeDeletedListField
        End Get
        Set(ByVal value As NonSerializedInventoryType())
            Me.NonSerializedInventoryTypeDeletedListField = value
        End Set
    End Property
    ''' <summary>
    ''' If no list is sent, this stays Nothing rather than becoming an empty array. Test for Nothing
    ''' before iterating.
    ''' </summary>
    <DataMember()> _
    Public Property NonSerializedInventoryTypeList() As NonSerializedInventoryType()
        Get
            Return Me.NonSerializedInventoryTypeListField
        End Get
        Set(ByVal value As NonSerializedInventoryType())
            Me.NonSerializedInventoryTypeListField = value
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
