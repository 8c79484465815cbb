Imports System.Runtime.Serialization
Namespace Global.TALMEBEX.Services.Base.BusinessObjects
    <DataContract(Name:="WICBusinessObject", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects"), _
     System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Partial Public Class WICBusinessObject
        Implements System.Runtime.Serialization.IExtensibleDataObject

        ''' <summary>
        ''' Shared by derived contracts such as SerializedInventoryCategoryReadOnly and
        ''' TimeStudyReadOnly: the serializer stores reply members that no class in the hierarchy
        ''' declares here and writes them back out on the next serialization.
        ''' </summary>
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' Not a DataMember, so this base contract adds nothing of its own to the message.
        ''' </summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal Value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = Value
            End Set
        End Property

    End Class
End Namespace
