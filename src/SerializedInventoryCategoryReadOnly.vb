Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects
<DataContract(Name:="SerializedInventoryCategoryReadOnly", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.SystemAdministration.BusinessObjects"), _
 System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
 System.Diagnostics.DebuggerStepThrough()> _
Partial Public Class SerializedInventoryCategoryReadOnly
    Inherits WICBusinessObject

    ''' <summary>
    ''' ExtensionData comes from WICBusinessObject, so members of the reply that this class does not
    ''' declare are still kept on the object.
    ''' </summary>
    Private BFEquipmentInField As Boolean
    ''' <summary>
    ''' A Byte holds 0 to 255, so a larger sequence number cannot be stored here.
    ''' </summary>
    Private DisplaySeqNrField As Byte
    ''' <summary>
    ''' Guid.Empty when the reply leaves it out.
    ''' </summary>
    Private IDField As Global.System.Guid
    ''' <summary>
    ''' Name and Status are Nothing when the reply omits them.
    ''' </summary>
    Private NameField As String
    Private StatusField As String

    ''' <summary>
    ''' Serialized in alphabetical order of name, after any members of the base contract, which
    ''' declares none.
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
    Public Property Name() As String
        Get
            Return Me.NameField
        End Get
        Set(ByVal value As String)
            Me.NameField = value
        End Set
    End Property
    ''' <summary>
    ''' Free text; nothing in this class limits its values.
    ''' </summary>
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
