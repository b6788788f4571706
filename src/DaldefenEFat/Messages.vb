Option Strict On
Option Explicit On


Namespace DaldefenEFat
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNLoginRequest
        
        ''' <summary>
        ''' IsWrapped is false, so no wrapper element is written. This Body becomes the single child
        ''' of the SOAP body, named DGNLogin in the contract namespace. Changing Name or Namespace
        ''' changes what the service receives.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNLogin", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNLoginRequestBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNLoginRequestBody
        
        ''' <summary>
        ''' No Name is given, so the XML element takes the field's own name, Username_, trailing
        ''' underscore included. A Nothing value is left out entirely because EmitDefaultValue is
        ''' false.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public Username_ As String
        
        ''' <summary>
        ''' A member without Order is written before those with one, so this field always follows
        ''' Username_. Renaming it renames the element too.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Password_ As String
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNLoginResponse
        
        ''' <summary>
        ''' When the reply is read, the serializer looks for an element named DGNLoginResponse in
        ''' this namespace and binds it to Body. The reply has no wrapper element around it.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNLoginResponse", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNLoginResponseBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNLoginResponseBody
        
        ''' <summary>
        ''' This is the only member of the reply body. If the service omits it, the field stays
        ''' Nothing, so callers must check it before use.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public DGNLoginResult As SyvaTo.DaldefenEFat.DGNLoginResponseType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNLogoutRequest
        
        ''' <summary>
        ''' The unwrapped body element is named DGNLogout. Order 0 matters little here because Body
        ''' is the only body member.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNLogout", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNLogoutRequestBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNLogoutRequestBody
        
        ''' <summary>
        ''' The whole logout request is this one string. Left Nothing, it is not written at all, and
        ''' the body element goes out empty.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public SessionID_ As String
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNLogoutResponse
        
        ''' <summary>
        ''' The reply is read from a DGNLogoutResponse element. Any other element name in the reply
        ''' will not bind to this member.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNLogoutResponse", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNLogoutResponseBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNLogoutResponseBody
        
        ''' <summary>
        ''' The result is typed DGNLogoutResponseType. It is Nothing when the reply body does not
        ''' contain it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public DGNLogoutResult As SyvaTo.DaldefenEFat.DGNLogoutResponseType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNSendGibInvoiceRequest
        
        ''' <summary>
        ''' The request goes out as a single DGNSendGibInvoice element, with no wrapper. Its
        ''' children are the fields of DGNSendGibInvoiceRequestBody.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNSendGibInvoice", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNSendGibInvoiceRequestBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNSendGibInvoiceRequestBody
        
        ''' <summary>
        ''' This field has no Order, so it sorts ahead of Req_ on the wire. A Nothing session string
        ''' is skipped rather than written empty.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public SessionID_ As String
        
        ''' <summary>
        ''' With Order 1 this element follows SessionID_. Whatever DGNSendGibInvoiceRequestType
        ''' defines is nested inside it under the field name Req_.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Req_ As SyvaTo.DaldefenEFat.DGNSendGibInvoiceRequestType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNSendGibInvoiceResponse
        
        ''' <summary>
        ''' The reply must arrive as a DGNSendGibInvoiceResponse element for it to populate this
        ''' Body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNSendGibInvoiceResponse", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNSendGibInvoiceResponseBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNSendGibInvoiceResponseBody
        
        ''' <summary>
        ''' This holds the reply's DGNSendGibInvoiceResponseType. It stays Nothing when the element
        ''' is absent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public DGNSendGibInvoiceResult As SyvaTo.DaldefenEFat.DGNSendGibInvoiceResponseType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNGetGibInvoiceStatusRequest
        
        ''' <summary>
        ''' The request body element is DGNGetGibInvoiceStatus; its three string members follow
        ''' inside it.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNGetGibInvoiceStatus", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNGetGibInvoiceStatusRequestBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNGetGibInvoiceStatusRequestBody
        
        ''' <summary>
        ''' Having no Order, SessionID_ is written first, before UUID_ and ID_.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public SessionID_ As String
        
        ''' <summary>
        ''' Order 1 places UUID_ second. When Nothing, it is omitted, and the peer then sees only
        ''' SessionID_ and possibly ID_.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public UUID_ As String
        
        ''' <summary>
        ''' Order 2 makes ID_ the last child. Either identifier may be left Nothing independently,
        ''' because both suppress default values.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public ID_ As String
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNGetGibInvoiceStatusResponse
        
        ''' <summary>
        ''' This binds to the DGNGetGibInvoiceStatusResponse element of the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNGetGibInvoiceStatusResponse", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNGetGibInvoiceStatusResponseBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNGetGibInvoiceStatusResponseBody
        
        ''' <summary>
        ''' The status result is typed DGNGetGibInvoiceStatusResponseType and may be Nothing if the
        ''' service omits it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public DGNGetGibInvoiceStatusResult As SyvaTo.DaldefenEFat.DGNGetGibInvoiceStatusResponseType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNGetGibInvoiceRequest
        
        ''' <summary>
        ''' This is sent as a DGNGetGibInvoice element directly under the SOAP body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNGetGibInvoice", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNGetGibInvoiceRequestBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNGetGibInvoiceRequestBody
        
        ''' <summary>
        ''' The session string comes first because members without Order sort before ordered ones.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public SessionID_ As String
        
        ''' <summary>
        ''' Req_ carries a DGNGetGibInvoiceRequestType in second place. It is dropped from the XML
        ''' when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Req_ As SyvaTo.DaldefenEFat.DGNGetGibInvoiceRequestType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNGetGibInvoiceResponse
        
        ''' <summary>
        ''' This reads the DGNGetGibInvoiceResponse element of the reply into Body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNGetGibInvoiceResponse", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNGetGibInvoiceResponseBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNGetGibInvoiceResponseBody
        
        ''' <summary>
        ''' The result is DGNGetGibInvoiceResponseType, left Nothing when the element is missing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public DGNGetGibInvoiceResult As SyvaTo.DaldefenEFat.DGNGetGibInvoiceResponseType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNMarkGibInvoiceRequest
        
        ''' <summary>
        ''' The request body element is named DGNMarkGibInvoice in the contract namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNMarkGibInvoice", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNMarkGibInvoiceRequestBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNMarkGibInvoiceRequestBody
        
        ''' <summary>
        ''' This is written ahead of Req_. Nothing means the element is absent rather than nil.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public SessionID_ As String
        
        ''' <summary>
        ''' The payload is a DGNMarkGibInvoiceRequestType, serialised under the element name Req_.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Req_ As SyvaTo.DaldefenEFat.DGNMarkGibInvoiceRequestType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNMarkGibInvoiceResponse
        
        ''' <summary>
        ''' This binds to a DGNMarkGibInvoiceResponse element in the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNMarkGibInvoiceResponse", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNMarkGibInvoiceResponseBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNMarkGibInvoiceResponseBody
        
        ''' <summary>
        ''' The reply result is typed DGNMarkGibInvoiceResponseType. Check it for Nothing before
        ''' reading it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public DGNMarkGibInvoiceResult As SyvaTo.DaldefenEFat.DGNMarkGibInvoiceResponseType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNSendGibInvoiceResponseWithServerSignRequest
        
        ''' <summary>
        ''' The body element name is identical to the operation name,
        ''' DGNSendGibInvoiceResponseWithServerSign. Both are kept in step by hand.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNSendGibInvoiceResponseWithServerSign", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNSendGibInvoiceResponseWithServerSignRequestBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNSendGibInvoiceResponseWithServerSignRequestBody
        
        ''' <summary>
        ''' SessionID_ carries no Order and so precedes Req_ in the body.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public SessionID_ As String
        
        ''' <summary>
        ''' Req_ holds a DGNSendGibInvoiceResponseWithServerSignRequestType and is omitted when
        ''' Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Req_ As SyvaTo.DaldefenEFat.DGNSendGibInvoiceResponseWithServerSignRequestType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNSendGibInvoiceResponseWithServerSignResponse
        
        ''' <summary>
        ''' The reply element expected here is DGNSendGibInvoiceResponseWithServerSignResponse.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNSendGibInvoiceResponseWithServerSignResponse", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNSendGibInvoiceResponseWithServerSignResponseBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNSendGibInvoiceResponseWithServerSignResponseBody
        
        ''' <summary>
        ''' The result member stays Nothing if the reply body lacks it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public DGNSendGibInvoiceResponseWithServerSignResult As SyvaTo.DaldefenEFat.DGNSendGibInvoiceResponseWithServerSignResponseType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNGetInvoiceCountRequest
        
        ''' <summary>
        ''' This is written as a single DGNGetInvoiceCount element, with no extra wrapper.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNGetInvoiceCount", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNGetInvoiceCountRequestBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNGetInvoiceCountRequestBody
        
        ''' <summary>
        ''' As in every request body here that has one, SessionID_ has no Order, so it is the first
        ''' child element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public SessionID_ As String
        
        ''' <summary>
        ''' Req_, a DGNGetInvoiceCountRequestType, follows SessionID_ at Order 1.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Req_ As SyvaTo.DaldefenEFat.DGNGetInvoiceCountRequestType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNGetInvoiceCountResponse
        
        ''' <summary>
        ''' This reads the DGNGetInvoiceCountResponse element into Body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNGetInvoiceCountResponse", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNGetInvoiceCountResponseBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNGetInvoiceCountResponseBody
        
        ''' <summary>
        ''' The result is typed DGNGetInvoiceCountResponseType and may be Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public DGNGetInvoiceCountResult As SyvaTo.DaldefenEFat.DGNGetInvoiceCountResponseType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNLoadInvoiceRequest
        
        ''' <summary>
        ''' The request element is DGNLoadInvoice, placed directly in the SOAP body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNLoadInvoice", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNLoadInvoiceRequestBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNLoadInvoiceRequestBody
        
        ''' <summary>
        ''' This session string is written first and skipped when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public SessionID_ As String
        
        ''' <summary>
        ''' Req_ carries a DGNLoadInvoiceRequestType, serialised after the session string.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Req_ As SyvaTo.DaldefenEFat.DGNLoadInvoiceRequestType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNLoadInvoiceResponse
        
        ''' <summary>
        ''' This binds the reply's DGNLoadInvoiceResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNLoadInvoiceResponse", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNLoadInvoiceResponseBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNLoadInvoiceResponseBody
        
        ''' <summary>
        ''' The result is DGNLoadInvoiceResponseType; it is Nothing when not returned.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public DGNLoadInvoiceResult As SyvaTo.DaldefenEFat.DGNLoadInvoiceResponseType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNGetGibUserListRequest
        
        ''' <summary>
        ''' The request element is DGNGetGibUserList; it holds a session string and a date.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNGetGibUserList", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNGetGibUserListRequestBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNGetGibUserListRequestBody
        
        ''' <summary>
        ''' SessionID_ comes first and is omitted when Nothing, unlike the date that follows it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public SessionID_ As String
        
        ''' <summary>
        ''' IsRequired makes the serializer always emit this element, even for Nothing, which goes
        ''' out as a nil element. For example, an unset Nullable(Of Date) still produces a
        ''' RegisterTimeStart_ element marked nil, and a reply missing a required member would fail
        ''' to deserialise.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=1)>  _
        Public RegisterTimeStart_ As System.Nullable(Of Date)
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNGetGibUserListResponse
        
        ''' <summary>
        ''' This reads the DGNGetGibUserListResponse element of the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNGetGibUserListResponse", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNGetGibUserListResponseBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNGetGibUserListResponseBody
        
        ''' <summary>
        ''' The result is typed DGNGetGibUserListResponseType and is left Nothing when absent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public DGNGetGibUserListResult As SyvaTo.DaldefenEFat.DGNGetGibUserListResponseType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNCheckGibUserRequest
        
        ''' <summary>
        ''' This is sent as a DGNCheckGibUser element with no surrounding wrapper.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNCheckGibUser", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNCheckGibUserRequestBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNCheckGibUserRequestBody
        
        ''' <summary>
        ''' SessionID_ leads the body because it has no Order, while Req_ has Order 1.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public SessionID_ As String
        
        ''' <summary>
        ''' The payload type here is GIBUser, not a per-operation request type. The element is still
        ''' named Req_ and is omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Req_ As SyvaTo.DaldefenEFat.GIBUser
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNCheckGibUserResponse
        
        ''' <summary>
        ''' This binds to the DGNCheckGibUserResponse element in the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNCheckGibUserResponse", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNCheckGibUserResponseBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNCheckGibUserResponseBody
        
        ''' <summary>
        ''' The result is DGNCheckGibUserResponseType, Nothing if the reply leaves it out.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public DGNCheckGibUserResult As SyvaTo.DaldefenEFat.DGNCheckGibUserResponseType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNUploadArchiveInvoiceRequest
        
        ''' <summary>
        ''' The request body element is named DGNUploadArchiveInvoice.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNUploadArchiveInvoice", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNUploadArchiveInvoiceRequestBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNUploadArchiveInvoiceRequestBody
        
        ''' <summary>
        ''' This is written first and dropped entirely when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public SessionID_ As String
        
        ''' <summary>
        ''' Req_ holds a DGNUploadArchiveInvoiceRequestType at Order 1.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Req_ As SyvaTo.DaldefenEFat.DGNUploadArchiveInvoiceRequestType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNUploadArchiveInvoiceResponse
        
        ''' <summary>
        ''' This reads the DGNUploadArchiveInvoiceResponse element into Body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNUploadArchiveInvoiceResponse", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNUploadArchiveInvoiceResponseBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNUploadArchiveInvoiceResponseBody
        
        ''' <summary>
        ''' The result is typed DGNUploadArchiveInvoiceResponseType and may come back Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public DGNUploadArchiveInvoiceResult As SyvaTo.DaldefenEFat.DGNUploadArchiveInvoiceResponseType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNSendEArchiveInvoiceRequest
        
        ''' <summary>
        ''' This is sent as one DGNSendEArchiveInvoice element under the SOAP body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNSendEArchiveInvoice", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNSendEArchiveInvoiceRequestBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNSendEArchiveInvoiceRequestBody
        
        ''' <summary>
        ''' SessionID_ precedes Req_ because unordered members serialise first.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public SessionID_ As String
        
        ''' <summary>
        ''' The payload is a DGNSendEArchiveInvoiceRequestType; a Nothing value sends no Req_
        ''' element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Req_ As SyvaTo.DaldefenEFat.DGNSendEArchiveInvoiceRequestType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNSendEArchiveInvoiceResponse
        
        ''' <summary>
        ''' This binds the DGNSendEArchiveInvoiceResponse element of the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNSendEArchiveInvoiceResponse", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNSendEArchiveInvoiceResponseBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNSendEArchiveInvoiceResponseBody
        
        ''' <summary>
        ''' The result is DGNSendEArchiveInvoiceResponseType, left Nothing when missing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public DGNSendEArchiveInvoiceResult As SyvaTo.DaldefenEFat.DGNSendEArchiveInvoiceResponseType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNCancelEArchiveInvoiceRequest
        
        ''' <summary>
        ''' The request body element is DGNCancelEArchiveInvoice; it has three children.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNCancelEArchiveInvoice", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNCancelEArchiveInvoiceRequestBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNCancelEArchiveInvoiceRequestBody
        
        ''' <summary>
        ''' Having no Order, SessionID_ is the first of the three children.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public SessionID_ As String
        
        ''' <summary>
        ''' UUID_ is the second child, at Order 1. It is omitted when Nothing, while the flag after
        ''' it is not.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public UUID_ As String
        
        ''' <summary>
        ''' IsRequired makes the serializer write DeleteFlag_ on every call, even when the field
        ''' holds its default value. It always ends up as the last child, at Order 2.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=2)>  _
        Public DeleteFlag_ As SyvaTo.DaldefenEFat.Flag
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNCancelEArchiveInvoiceResponse
        
        ''' <summary>
        ''' This reads the DGNCancelEArchiveInvoiceResponse element of the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNCancelEArchiveInvoiceResponse", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNCancelEArchiveInvoiceResponseBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNCancelEArchiveInvoiceResponseBody
        
        ''' <summary>
        ''' The result is typed DGNCancelEArchiveInvoiceResponseType and is Nothing when not
        ''' returned.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public DGNCancelEArchiveInvoiceResult As SyvaTo.DaldefenEFat.DGNCancelEArchiveInvoiceResponseType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNGetEArchiveInvoiceStatusRequest
        
        ''' <summary>
        ''' This is sent as a DGNGetEArchiveInvoiceStatus element with two string children.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNGetEArchiveInvoiceStatus", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceStatusRequestBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNGetEArchiveInvoiceStatusRequestBody
        
        ''' <summary>
        ''' The session string is written first and skipped when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public SessionID_ As String
        
        ''' <summary>
        ''' UUID_ follows at Order 1. Leaving it Nothing sends a body holding only SessionID_.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public UUID_ As String
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNGetEArchiveInvoiceStatusResponse
        
        ''' <summary>
        ''' This binds to the DGNGetEArchiveInvoiceStatusResponse element in the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNGetEArchiveInvoiceStatusResponse", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceStatusResponseBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNGetEArchiveInvoiceStatusResponseBody
        
        ''' <summary>
        ''' The result is DGNGetEArchiveInvoiceStatusResponseType; check it for Nothing before use.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public DGNGetEArchiveInvoiceStatusResult As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceStatusResponseType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNReadFromArchiveRequest
        
        ''' <summary>
        ''' The request element is named DGNReadFromArchive, with no extra wrapper.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNReadFromArchive", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNReadFromArchiveRequestBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNReadFromArchiveRequestBody
        
        ''' <summary>
        ''' SessionID_ is written before Req_ and omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public SessionID_ As String
        
        ''' <summary>
        ''' Req_ carries a DGNReadFromArchiveRequestType in second position.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Req_ As SyvaTo.DaldefenEFat.DGNReadFromArchiveRequestType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNReadFromArchiveResponse
        
        ''' <summary>
        ''' This reads the DGNReadFromArchiveResponse element into Body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNReadFromArchiveResponse", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNReadFromArchiveResponseBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNReadFromArchiveResponseBody
        
        ''' <summary>
        ''' The result is typed DGNReadFromArchiveResponseType and stays Nothing if absent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public DGNReadFromArchiveResult As SyvaTo.DaldefenEFat.DGNReadFromArchiveResponseType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNGetEArchiveReportRequest
        
        ''' <summary>
        ''' This is sent as a single DGNGetEArchiveReport element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNGetEArchiveReport", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNGetEArchiveReportRequestBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNGetEArchiveReportRequestBody
        
        ''' <summary>
        ''' SessionID_ has no Order, so it comes first in the body.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public SessionID_ As String
        
        ''' <summary>
        ''' The payload is a DGNGetEArchiveReportRequestType under the element name Req_.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Req_ As SyvaTo.DaldefenEFat.DGNGetEArchiveReportRequestType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNGetEArchiveReportResponse
        
        ''' <summary>
        ''' This binds the reply's DGNGetEArchiveReportResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNGetEArchiveReportResponse", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNGetEArchiveReportResponseBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNGetEArchiveReportResponseBody
        
        ''' <summary>
        ''' The result is DGNGetEArchiveReportResponseType, Nothing when the reply omits it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public DGNGetEArchiveReportResult As SyvaTo.DaldefenEFat.DGNGetEArchiveReportResponseType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNReadEArchiveReportRequest
        
        ''' <summary>
        ''' The request element is DGNReadEArchiveReport; it has two plain string children.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNReadEArchiveReport", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNReadEArchiveReportRequestBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNReadEArchiveReportRequestBody
        
        ''' <summary>
        ''' This is written first and left out when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public SessionID_ As String
        
        ''' <summary>
        ''' ReportNo_ is a plain string at Order 1. With EmitDefaultValue false, Nothing omits it,
        ''' while an empty string is still written as an empty element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public ReportNo_ As String
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNReadEArchiveReportResponse
        
        ''' <summary>
        ''' This reads the DGNReadEArchiveReportResponse element of the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNReadEArchiveReportResponse", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNReadEArchiveReportResponseBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNReadEArchiveReportResponseBody
        
        ''' <summary>
        ''' The result is typed DGNReadEArchiveReportResponseType and may be Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public DGNReadEArchiveReportResult As SyvaTo.DaldefenEFat.DGNReadEArchiveReportResponseType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNGetEArchiveInvoiceListRequest
        
        ''' <summary>
        ''' This is sent as a DGNGetEArchiveInvoiceList element directly under the SOAP body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNGetEArchiveInvoiceList", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceListRequestBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNGetEArchiveInvoiceListRequestBody
        
        ''' <summary>
        ''' SessionID_ leads the body and is dropped when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public SessionID_ As String
        
        ''' <summary>
        ''' Req_ carries a DGNGetEArchiveInvoiceListRequestType at Order 1.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Req_ As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceListRequestType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNGetEArchiveInvoiceListResponse
        
        ''' <summary>
        ''' This binds to the DGNGetEArchiveInvoiceListResponse element in the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNGetEArchiveInvoiceListResponse", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceListResponseBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNGetEArchiveInvoiceListResponseBody
        
        ''' <summary>
        ''' The result is DGNGetEArchiveInvoiceListResponseType, left Nothing when absent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public DGNGetEArchiveInvoiceListResult As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceListResponseType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNMarkEArchiveInvoiceRequest
        
        ''' <summary>
        ''' The request body element is named DGNMarkEArchiveInvoice.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNMarkEArchiveInvoice", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNMarkEArchiveInvoiceRequestBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNMarkEArchiveInvoiceRequestBody
        
        ''' <summary>
        ''' This session string is written first and omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public SessionID_ As String
        
        ''' <summary>
        ''' The payload is a DGNMarkEArchiveInvoiceRequestType, serialised as Req_ after the session
        ''' string.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Req_ As SyvaTo.DaldefenEFat.DGNMarkEArchiveInvoiceRequestType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNMarkEArchiveInvoiceResponse
        
        ''' <summary>
        ''' This reads the DGNMarkEArchiveInvoiceResponse element into Body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNMarkEArchiveInvoiceResponse", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNMarkEArchiveInvoiceResponseBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNMarkEArchiveInvoiceResponseBody
        
        ''' <summary>
        ''' The result is typed DGNMarkEArchiveInvoiceResponseType and may be Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public DGNMarkEArchiveInvoiceResult As SyvaTo.DaldefenEFat.DGNMarkEArchiveInvoiceResponseType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNGetEArchiveInvoiceCountRequest
        
        ''' <summary>
        ''' This is sent as one DGNGetEArchiveInvoiceCount element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNGetEArchiveInvoiceCount", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceCountRequestBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNGetEArchiveInvoiceCountRequestBody
        
        ''' <summary>
        ''' SessionID_ comes first because members without Order precede ordered ones.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public SessionID_ As String
        
        ''' <summary>
        ''' Req_ holds a DGNGetEArchiveInvoiceCountRequestType and is omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Req_ As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceCountRequestType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNGetEArchiveInvoiceCountResponse
        
        ''' <summary>
        ''' This binds the DGNGetEArchiveInvoiceCountResponse element of the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNGetEArchiveInvoiceCountResponse", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceCountResponseBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNGetEArchiveInvoiceCountResponseBody
        
        ''' <summary>
        ''' The result is DGNGetEArchiveInvoiceCountResponseType; check it for Nothing before
        ''' reading counts from it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public DGNGetEArchiveInvoiceCountResult As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceCountResponseType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNSendELedgerRequest
        
        ''' <summary>
        ''' The request element is DGNSendELedger, written with no wrapper around it.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNSendELedger", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNSendELedgerRequestBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNSendELedgerRequestBody
        
        ''' <summary>
        ''' The session string is the first child and is skipped when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public SessionID_ As String
        
        ''' <summary>
        ''' Req_ carries a DGNSendELedgerRequestType in second place.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Req_ As SyvaTo.DaldefenEFat.DGNSendELedgerRequestType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNSendELedgerResponse
        
        ''' <summary>
        ''' This reads the DGNSendELedgerResponse element of the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNSendELedgerResponse", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNSendELedgerResponseBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNSendELedgerResponseBody
        
        ''' <summary>
        ''' The result is typed DGNSendELedgerResponseType and stays Nothing if missing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public DGNSendELedgerResult As SyvaTo.DaldefenEFat.DGNSendELedgerResponseType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNCancelELedgerRequest
        
        ''' <summary>
        ''' This is sent as a single DGNCancelELedger element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNCancelELedger", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNCancelELedgerRequestBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNCancelELedgerRequestBody
        
        ''' <summary>
        ''' SessionID_ has no Order and precedes Req_.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public SessionID_ As String
        
        ''' <summary>
        ''' The payload is a DGNCancelELedgerRequestType, omitted from the XML when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Req_ As SyvaTo.DaldefenEFat.DGNCancelELedgerRequestType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNCancelELedgerResponse
        
        ''' <summary>
        ''' This binds the reply's DGNCancelELedgerResponse element to Body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNCancelELedgerResponse", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNCancelELedgerResponseBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNCancelELedgerResponseBody
        
        ''' <summary>
        ''' The result is DGNCancelELedgerResponseType, left Nothing when not returned.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public DGNCancelELedgerResult As SyvaTo.DaldefenEFat.DGNCancelELedgerResponseType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNGetELedgerByPeriodRequest
        
        ''' <summary>
        ''' The request body element is DGNGetELedgerByPeriod, directly under the SOAP body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNGetELedgerByPeriod", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNGetELedgerByPeriodRequestBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNGetELedgerByPeriodRequestBody
        
        ''' <summary>
        ''' This is written first and dropped when Nothing, as in the other request bodies.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public SessionID_ As String
        
        ''' <summary>
        ''' Req_ here is typed DGNGetGenericArchiveByPeriodRequestType, not a type named after this
        ''' operation. Any change to that shared type alters this request's XML.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Req_ As SyvaTo.DaldefenEFat.DGNGetGenericArchiveByPeriodRequestType
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DGNGetELedgerByPeriodResponse
        
        ''' <summary>
        ''' This reads the DGNGetELedgerByPeriodResponse element of the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DGNGetELedgerByPeriodResponse", [Namespace]:="http://schemas.doganedonusum.com/", Order:=0)>  _
        Public Body As SyvaTo.DaldefenEFat.DGNGetELedgerByPeriodResponseBody
        
    End Class
    

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.doganedonusum.com/")>  _
    Partial Public Class DGNGetELedgerByPeriodResponseBody
        
        ''' <summary>
        ''' The result is typed DGNGetELedgerByPeriodResponseType and is Nothing when the reply body
        ''' lacks it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public DGNGetELedgerByPeriodResult As SyvaTo.DaldefenEFat.DGNGetELedgerByPeriodResponseType
        
    End Class
End Namespace
