' Describes one serialized inventory type row for DataContractSerializer. It holds a description,
' display order, status, its own ID, a SIC_ID reference and insert/modify audit stamps.
' SerializedInventoryCategory carries arrays of these, so members added or renamed here alter what
' those category messages contain. Accessors only assign and return their backing fields.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization
<DataContract(Name:="SerializedInventoryType", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.SystemAdministration.BusinessObjects"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> _
Partial Public Class SerializedInventoryType
    Inherits WICBusinessObject

    Private DescriptionField As String
    ''' <summary>
    ''' This is Byte, whereas NonSerializedInventoryType uses Short for the same property name.
    ''' Copying a display sequence of 300 from there into here through CByte throws
    ''' OverflowException.
    ''' </summary>
    Private DisplaySeqNrField As Byte
    Private IDField As Global.System.Guid
    Private InsertDtField As Date
    Private InsertStfpIDField As Global.System.Guid
    Private ModifyDtField As Date
    Private ModifyStfpIDField As Global.System.Guid
    ''' <summary>
    ''' SIC_ID is a non-nullable Guid, so this row cannot express "no reference" the way a
    ''' Nullable(Of Guid) member can.
    ''' </summary>
    Private SIC_IDField As Global.System.Guid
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
    ''' ModifyDt is a Date without an offset. Comparing it with stamps from another machine depends
    ''' on each value's Kind.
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
    Public Property SIC_ID() As Global.System.Guid
        Get
            Return Me.SIC_IDField
        End Get
        Set(ByVal value As Global.System.Guid)
            Me.SIC_IDField = value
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
