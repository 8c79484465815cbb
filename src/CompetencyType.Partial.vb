' Carries one competency-type record as a WCF data contract, exchanged through
' DataContractSerializer under the contract name and namespace set in the class attribute. Every
' property wraps one private field with no validation, defaulting or change tracking, so whatever
' a caller or the serializer assigns comes back unchanged. DataContractSerializer does not run a
' constructor, so any member missing from an incoming message keeps its type's default value.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization
<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="CompetencyType", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.SystemAdministration.BusinessObjects")> _
Partial Public Class CompetencyType
    Inherits WICBusinessObject

    Private DescriptionField As String
    ''' <summary>
    ''' ID and InsertStfpID are non-nullable Guids. Unlike the Nullable(Of Guid) members in other
    ''' contracts here, they cannot carry "no value."
    ''' </summary>
    Private IDField As Global.System.Guid
    Private InsertDtField As Date
    Private InsertStfpIDField As Global.System.Guid
    Private StaffTypeCdField As String
    Private StatusField As String
    Private TitleField As String

    ''' <summary>
    ''' DataMember sets no explicit Name, so the element name is the property name. Renaming this
    ''' property changes the serialized contract, and both ends must agree on it.
    ''' </summary>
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
    ''' StaffTypeCd and Status are free strings. This class accepts any text, including Nothing,
    ''' without checking it against a list of codes.
    ''' </summary>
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

    <DataMember()> _
    Public Property Title() As String
        Get
            Return Me.TitleField
        End Get
        Set(ByVal value As String)
            Me.TitleField = value
        End Set
    End Property

End Class
