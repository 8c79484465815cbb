' Carries a single read-only inventory level row as a data contract. It holds its own ID, a
' required NSIT_ID and two optional Guid references, Cln_ID and LA_ID. The accessors pass values
' through unchanged.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

<DataContract(Name:="NonSerializedInventoryLevelReadonly", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.SystemAdministration.BusinessObjects"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> _
Partial Public Class NonSerializedInventoryLevelReadonly
    Inherits WICBusinessObject

    ''' <summary>
    ''' Nullable(Of Guid) lets Cln_ID and LA_ID travel with no value. Check HasValue before reading
    ''' Value, because Value throws InvalidOperationException when the value is empty.
    ''' </summary>
    Private Cln_IDField As System.Nullable(Of System.Guid)
    Private IDField As System.Guid
    Private LA_IDField As System.Nullable(Of System.Guid)
    ''' <summary>
    ''' Unlike the two nullable references, NSIT_ID always holds a Guid.
    ''' </summary>
    Private NSIT_IDField As System.Guid

    <DataMember()> _
    Public Property Cln_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.Cln_IDField
        End Get
        Set(ByVal value As System.Nullable(Of System.Guid))
            Me.Cln_IDField = value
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
    Public Property LA_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.LA_IDField
        End Get
        Set(ByVal value As System.Nullable(Of System.Guid))
            Me.LA_IDField = value
        End Set
    End Property
    ''' <summary>
    ''' The property type fixes the wire schema. Changing it to Nullable(Of Guid) would change the
    ''' contract that both ends share.
    ''' </summary>
    <DataMember()> _
    Public Property NSIT_ID() As System.Guid
        Get
            Return Me.NSIT_IDField
        End Get
        Set(ByVal value As System.Guid)
            Me.NSIT_IDField = value
        End Set
    End Property

End Class
