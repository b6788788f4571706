Namespace DaldefenEFat
    
    ''' <summary>
    ''' The service's yes/no flag (ReadIncluded, HeaderOnly, MarkValue...). Sent by its member name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Flag", [Namespace]:="http://schemas.doganedonusum.com/")>  _
    Public Enum Flag As Integer
        
        ''' <summary>
        ''' With EnumMemberAttribute and no Value, the data contract serializer writes this member's
        ''' name, "N", not the number 0, so renaming the member changes what goes over the wire.
        ''' Because N is 0, it is also the value of any Flag field that was never set.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        N = 0
        
        ''' <summary>
        ''' For an enum marked DataContract, only members carrying EnumMemberAttribute are part of
        ''' the contract. A new member added without the attribute cannot be serialized, and an
        ''' incoming value other than "N" or "Y" fails to deserialize.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Y = 1
    End Enum
    
    ''' <summary>
    ''' ContentType has a single member, so every field of this type is serialized as "XML". Its
    ''' default value, 0, is that same member.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ContentType", [Namespace]:="http://schemas.doganedonusum.com/")>  _
    Public Enum ContentType As Integer
        
        ''' <summary>
        ''' XML is 0, so a ContentType field left at its default already holds XML and needs no
        ''' explicit assignment.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        XML = 0
    End Enum
    
    ''' <summary>
    ''' DGNLogin's answer: the session every other operation carries as SessionID_.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNLoginResponseType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DGNLoginResponseType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' OptionalFieldAttribute applies to SerializableAttribute-style formatters. It lets a
        ''' stored stream that lacks this field still deserialize, leaving SessionIDField as
        ''' Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SessionIDField As String
        
        ''' <summary>
        ''' EmitDefaultValue:=false means that when SessionID is Nothing, the element is left out of
        ''' the serialized message instead of being written as nil. The data member takes the
        ''' property's name, "SessionID". Because the attribute sits on the property, the serializer
        ''' reads and writes through the getter and setter rather than the field.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public Property SessionID() As String
            Get
                ' The getter returns the stored string as it is. It is Nothing when the login
                ' answer carried no SessionID element or the setter was never called.
                Return Me.SessionIDField
            End Get
            Set
                ' The comparison checks references, not text. Assigning the same string instance,
                ' or Nothing over Nothing, changes nothing and raises no event. An equal string
                ' held in a different instance counts as a change and raises PropertyChanged.
                If (Object.ReferenceEquals(Me.SessionIDField, value) <> true) Then
                    ' The field is updated before the event is raised. Any handler that reads
                    ' SessionID during PropertyChanged therefore already sees the new value.
                    Me.SessionIDField = value
                    ' The name is passed as a literal and must match the property's name.
                    ' Listeners that filter on the property name, such as data bindings, would
                    ' otherwise ignore the change. Renaming the property means updating this
                    ' string.
                    Me.RaisePropertyChanged("SessionID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Implementing INotifyPropertyChanged lets a binding or other listener learn when the
        ''' session value changes. In the members shown, SessionID's setter is the only place that
        ''' raises this event.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The method is Protected, so another part of this partial class or a derived class can
        ''' raise the event for further properties through the same path.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' In Visual Basic, RaiseEvent does nothing when no handler is attached, so no null
            ' check is needed here. The object is passed as sender, and the event arguments carry
            ' only the property name, not the old or new value.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ' The other data types: the client only passes them on, so they carry no members here.
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNCancelEArchiveInvoiceResponseType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DGNCancelEArchiveInvoiceResponseType
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNCancelELedgerRequestType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DGNCancelELedgerRequestType
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNCancelELedgerResponseType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DGNCancelELedgerResponseType
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNCheckGibUserResponseType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DGNCheckGibUserResponseType
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNGetEArchiveInvoiceCountRequestType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DGNGetEArchiveInvoiceCountRequestType
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNGetEArchiveInvoiceCountResponseType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DGNGetEArchiveInvoiceCountResponseType
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNGetEArchiveInvoiceStatusResponseType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DGNGetEArchiveInvoiceStatusResponseType
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNGetEArchiveReportRequestType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DGNGetEArchiveReportRequestType
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNGetEArchiveReportResponseType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DGNGetEArchiveReportResponseType
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNGetELedgerByPeriodResponseType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DGNGetELedgerByPeriodResponseType
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNGetGenericArchiveByPeriodRequestType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DGNGetGenericArchiveByPeriodRequestType
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNGetGibInvoiceRequestType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DGNGetGibInvoiceRequestType
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNGetGibInvoiceResponseType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DGNGetGibInvoiceResponseType
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNGetGibInvoiceStatusResponseType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DGNGetGibInvoiceStatusResponseType
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNGetGibUserListResponseType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DGNGetGibUserListResponseType
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNGetInvoiceCountRequestType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DGNGetInvoiceCountRequestType
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNGetInvoiceCountResponseType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DGNGetInvoiceCountResponseType
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNLoadInvoiceRequestType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DGNLoadInvoiceRequestType
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNLoadInvoiceResponseType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DGNLoadInvoiceResponseType
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNLogoutResponseType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DGNLogoutResponseType
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNMarkEArchiveInvoiceResponseType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DGNMarkEArchiveInvoiceResponseType
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNMarkGibInvoiceRequestType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DGNMarkGibInvoiceRequestType
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNMarkGibInvoiceResponseType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DGNMarkGibInvoiceResponseType
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNReadEArchiveReportResponseType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DGNReadEArchiveReportResponseType
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNReadFromArchiveRequestType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DGNReadFromArchiveRequestType
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNReadFromArchiveResponseType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DGNReadFromArchiveResponseType
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNSendEArchiveInvoiceRequestType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DGNSendEArchiveInvoiceRequestType
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNSendEArchiveInvoiceResponseType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DGNSendEArchiveInvoiceResponseType
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNSendELedgerRequestType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DGNSendELedgerRequestType
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNSendELedgerResponseType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DGNSendELedgerResponseType
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNSendGibInvoiceRequestType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DGNSendGibInvoiceRequestType
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNSendGibInvoiceResponseType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DGNSendGibInvoiceResponseType
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNSendGibInvoiceResponseWithServerSignRequestType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DGNSendGibInvoiceResponseWithServerSignRequestType
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNSendGibInvoiceResponseWithServerSignResponseType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DGNSendGibInvoiceResponseWithServerSignResponseType
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNUploadArchiveInvoiceRequestType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DGNUploadArchiveInvoiceRequestType
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNUploadArchiveInvoiceResponseType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DGNUploadArchiveInvoiceResponseType
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="GIBUser", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class GIBUser
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="CustomParameter", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class CustomParameter
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ThrowException", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class ThrowException
    End Class
End Namespace
