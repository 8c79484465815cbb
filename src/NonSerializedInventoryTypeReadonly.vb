' Gives a read-only view of a non-serialized inventory type for data contract transfer. It holds a
' description, display order, StateIn flag, status, ID and NSIC_ID, plus two arrays of
' NonSerializedInventoryLevelReadonly rows: current levels and levels marked deleted. Every
' property still has a public setter so the serializer and callers can fill the object. This class
' itself does nothing to block later changes.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
 System.Diagnostics.DebuggerStepThrough(), _
 DataContract(Name:="NonSerializedInventoryTypeReadonly", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.SystemAdministration.BusinessObjects")> _
Partial Public Class NonSerializedInventoryTypeReadonly
    Inherits WICBusinessObject

    Private DescriptionField As String
    ''' <summary>
    ''' This is Short, matching NonSerializedInventoryType.DisplaySeqNr, so a value copied between
    ''' the two keeps the range -32768 to 32767.
    ''' </summary>
    Private DisplaySeqNrField As Short
    Private IDField As System.Guid
    Private NSIC_IDField As System.Guid
    ''' <summary>
    ''' The deleted and current level arrays are separate. No code here keeps them disjoint or in
    ''' step.
    ''' </summary>
    Private NonSerializedInventoryLevelReadonlyDeletedListField As NonSerializedInventoryLevelReadonly()
    Private NonSerializedInventoryLevelReadonlyListField As NonSerializedInventoryLevelReadonly()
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
    Public Property NSIC_ID() As System.Guid
        Get
            Return Me.NSIC_IDField
        End Get
        Set(ByVal value As System.Guid)
            Me.NSIC_IDField = value
        End Set
    End Property
    ''' <summary>
    ''' The setter keeps the caller's array, not a copy. Element changes made later through either
    ''' reference show up here.
    ''' </summary>
    <DataMember()> _
    Public Property NonSerializedInventoryLevelReadonlyDeletedList() As NonSerializedInventoryLevelReadonly()
        Get
            Return Me.NonSerializedInventoryLevelReadonlyDeletedListField
        End Get
        Set(ByVal value As NonSerializedInventoryLevelReadonly())
            Me.NonSerializedInventoryLevelReadonlyDeletedListField = value
        End Set
    End Property
    ''' <summary>
    ''' When no list is sent, this property is Nothing rather than an empty array, so loops over it
    ''' need a Nothing check first.
    ''' </summary>
    <DataMember()> _
    Public Property NonSerializedInventoryLevelReadonlyList() As NonSerializedInventoryLevelReadonly()
        Get
            Return Me.NonSerializedInventoryLevelReadonlyListField
        End Get
        Set(ByVal value As NonSerializedInventoryLevelReadonly())
            Me.NonSerializedInventoryLevelReadonlyListField = value
        End Set
    End Property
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
