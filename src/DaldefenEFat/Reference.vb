Namespace DaldefenEFat
    
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these accessors instead of into them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNGetEArchiveInvoiceListRequestType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Public Class DGNGetEArchiveInvoiceListRequestType
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds elements in an incoming message that this contract does not declare. Reusing a
        ''' received object keeps them when it is sent back. NonSerialized keeps this field out of
        ''' binary serialization under the Serializable attribute.
        ''' </summary>
        <System.NonSerialized()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Backing field for ReadIncluded. The Serializable attribute lets a formatter such as
        ''' BinaryFormatter write this field directly, bypassing the setter, so restoring an object
        ''' that way raises no PropertyChanged. The data contract serializer goes through the
        ''' property instead, because the DataMember marks sit on the properties.
        ''' </summary>
        Private ReadIncludedField As Flag
        
        ''' <summary>
        ''' ContentTypeField starts at the default value of ContentType. Since ContentType is
        ''' required, that default is what the request carries if the caller never picks a value.
        ''' </summary>
        Private ContentTypeField As ContentType
        
        Private HeaderOnlyField As Flag
        
        ''' <summary>
        ''' Backing field for Limit. No range check exists anywhere in this class, so a negative or
        ''' very large value is stored and sent exactly as given.
        ''' </summary>
        Private LimitField As Integer
        
        ''' <summary>
        ''' OptionalField lets a binary stream that lacks this field still deserialize. The
        ''' value-typed fields above carry no such mark.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IDField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UUIDField As String
        
        ''' <summary>
        ''' Both date fields start at Date.MinValue with Kind Unspecified until assigned. The
        ''' setters store whatever Kind the caller passes, without converting it.
        ''' </summary>
        Private StartDateField As Date
        
        Private EndDateField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PeriodField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PrefixField As String
        
        Private ReportIDField As Integer
        
        Private ReportIncludedField As Flag
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ParametersField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CustomParametersField() As CustomParameter
        
        ''' <summary>
        ''' Browsable false hides this member from property grids and designers. Unlike the data
        ''' members, its setter raises no notification.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                ' Returns the holder the serializer filled with unrecognized elements, or Nothing
                ' if none was set. No code in this class reads its contents.
                Return Me.extensionDataField
            End Get
            Set
                ' The serializer assigns this during deserialization. Setting it to Nothing drops
                ' any unrecognized elements from the next outgoing message. Assigning another
                ' object's value here makes those elements go out with this object.
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsRequired makes this element mandatory in both directions. It is always written, and a
        ''' message without it fails to deserialize. An unassigned Flag is sent as its default
        ''' value, not left out.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property ReadIncluded() As Flag
            Get
                Return Me.ReadIncludedField
            End Get
            Set
                ' Value-typed members are compared with Equals, so assigning the value already
                ' held raises no notification.
                If (Me.ReadIncludedField.Equals(value) <> true) Then
                    Me.ReadIncludedField = value
                    ' The field is updated before the event is raised, so a handler that reads
                    ' ReadIncluded sees the new value. Swapping these two lines would hand
                    ' handlers the old one.
                    Me.RaisePropertyChanged("ReadIncluded")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' ReadIncluded has no Order, so the serializer writes it before every ordered member. The
        ''' element sequence of this request is ReadIncluded, ContentType, HeaderOnly, Limit, ID,
        ''' UUID, StartDate, EndDate, Period, Prefix, ReportID, ReportIncluded, Parameters,
        ''' CustomParameters, following Orders 1 to 13 after the unordered one.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=1)>  _
        Public Property ContentType() As ContentType
            Get
                Return Me.ContentTypeField
            End Get
            Set
                If (Me.ContentTypeField.Equals(value) <> true) Then
                    Me.ContentTypeField = value
                    Me.RaisePropertyChanged("ContentType")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=2)>  _
        Public Property HeaderOnly() As Flag
            Get
                Return Me.HeaderOnlyField
            End Get
            Set
                If (Me.HeaderOnlyField.Equals(value) <> true) Then
                    Me.HeaderOnlyField = value
                    Me.RaisePropertyChanged("HeaderOnly")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Limit is required, so leaving it unset sends 0 rather than omitting the element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=3)>  _
        Public Property Limit() As Integer
            Get
                Return Me.LimitField
            End Get
            Set
                ' Worked case: on a new object LimitField is 0, so setting Limit to 0 changes
                ' nothing and raises no event. Setting it to 50 stores 50 and raises
                ' PropertyChanged once, for Limit.
                If (Me.LimitField.Equals(value) <> true) Then
                    Me.LimitField = value
                    Me.RaisePropertyChanged("Limit")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' With EmitDefaultValue false, an ID of Nothing is left out of the message entirely. An
        ''' empty string is not a default value and is still written as an empty element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public Property ID() As String
            Get
                Return Me.IDField
            End Get
            Set
                ' Strings are compared by reference, not by text. Assigning an equal string held
                ' in a different instance still raises PropertyChanged, so handlers can see a
                ' change event with no visible change.
                If (Object.ReferenceEquals(Me.IDField, value) <> true) Then
                    Me.IDField = value
                    Me.RaisePropertyChanged("ID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' UUID follows ID at Order 5. Both can be sent together, and nothing here checks that they
        ''' agree or that either one is set.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public Property UUID() As String
            Get
                Return Me.UUIDField
            End Get
            Set
                If (Object.ReferenceEquals(Me.UUIDField, value) <> true) Then
                    Me.UUIDField = value
                    Me.RaisePropertyChanged("UUID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' A Date cannot be Nothing, so an unassigned StartDate is still sent as Date.MinValue. The
        ''' serializer writes the value according to its Kind: Utc gets a Z, Local gets an offset,
        ''' and Unspecified gets neither. Mixing kinds between StartDate and EndDate can shift the
        ''' range the service sees.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=6)>  _
        Public Property StartDate() As Date
            Get
                Return Me.StartDateField
            End Get
            Set
                ' Date.Equals compares ticks and ignores Kind. Worked case: the field holds noon
                ' with Kind Unspecified and the caller assigns noon with Kind Utc. Equals returns
                ' True, so the field keeps the Unspecified value and the serializer writes it
                ' without a Z.
                If (Me.StartDateField.Equals(value) <> true) Then
                    Me.StartDateField = value
                    Me.RaisePropertyChanged("StartDate")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' EndDate is required, as StartDate is. Nothing in this class checks that it falls on or
        ''' after StartDate, so a reversed range is sent unchanged.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=7)>  _
        Public Property EndDate() As Date
            Get
                Return Me.EndDateField
            End Get
            Set
                ' The same ticks-only comparison applies here, so an assignment that changes only
                ' EndDate's Kind is ignored.
                If (Me.EndDateField.Equals(value) <> true) Then
                    Me.EndDateField = value
                    Me.RaisePropertyChanged("EndDate")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Period is stored as free text with no format check. The class does not relate it to
        ''' StartDate or EndDate, so all three are sent as the caller set them.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public Property Period() As String
            Get
                Return Me.PeriodField
            End Get
            Set
                If (Object.ReferenceEquals(Me.PeriodField, value) <> true) Then
                    Me.PeriodField = value
                    Me.RaisePropertyChanged("Period")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Prefix follows Period at Order 9 and, like it, is omitted when Nothing. This class
        ''' applies no length or format rule to it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=9)>  _
        Public Property Prefix() As String
            Get
                Return Me.PrefixField
            End Get
            Set
                If (Object.ReferenceEquals(Me.PrefixField, value) <> true) Then
                    Me.PrefixField = value
                    Me.RaisePropertyChanged("Prefix")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' ReportID and ReportIncluded sit between the optional Prefix and Parameters. Worked case:
        ''' with every optional member left Nothing, the request carries ReadIncluded, ContentType,
        ''' HeaderOnly, Limit, StartDate, EndDate, ReportID and ReportIncluded, in that order.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=10)>  _
        Public Property ReportID() As Integer
            Get
                Return Me.ReportIDField
            End Get
            Set
                If (Me.ReportIDField.Equals(value) <> true) Then
                    Me.ReportIDField = value
                    Me.RaisePropertyChanged("ReportID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=11)>  _
        Public Property ReportIncluded() As Flag
            Get
                Return Me.ReportIncludedField
            End Get
            Set
                If (Me.ReportIncludedField.Equals(value) <> true) Then
                    Me.ReportIncludedField = value
                    Me.RaisePropertyChanged("ReportIncluded")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Parameters is a single string, while CustomParameters at Order 13 holds structured
        ''' entries. The two are independent, so either, both or neither can be sent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=12)>  _
        Public Property Parameters() As String
            Get
                Return Me.ParametersField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ParametersField, value) <> true) Then
                    Me.ParametersField = value
                    Me.RaisePropertyChanged("Parameters")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' An array of Nothing is omitted, but an empty array is not a default value, so it is
        ''' written as an empty CustomParameters element. The element name of each entry comes from
        ''' the CustomParameter contract.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=13)>  _
        Public Property CustomParameters() As CustomParameter()
            Get
                ' The getter hands out the stored array itself, so a caller who edits its entries
                ' changes this request directly.
                Return Me.CustomParametersField
            End Get
            Set
                ' Replacing elements inside the existing array is not noticed. Only a new array
                ' reference raises PropertyChanged.
                If (Object.ReferenceEquals(Me.CustomParametersField, value) <> true) Then
                    Me.CustomParametersField = value
                    Me.RaisePropertyChanged("CustomParameters")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Each class here declares its own PropertyChanged and inherits only from Object. A
        ''' handler must therefore be attached to each object separately, and no change inside an
        ''' entry of CustomParameters is reported through this event.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' In Visual Basic, RaiseEvent does nothing when no handler is attached. Handlers run
        ''' synchronously on the thread that set the property, so Windows Forms controls bound to
        ''' these objects must be updated from the UI thread.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' A new event args object is created on each call, and propertyName is passed through
            ' unchecked. The name strings in the setters must match the property names for bound
            ' controls to refresh the right member.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' DataContract Name and Namespace fix the XML names on the wire. Renaming this class or moving
    ''' it to another namespace leaves the message unchanged, while editing these attribute values
    ''' changes what the serializer expects to read.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNGetEArchiveInvoiceListResponseType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Public Class DGNGetEArchiveInvoiceListResponseType
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerialized()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' ResultField holds the returned invoices as an array, and nothing bounds its length. A
        ''' response with no Result element leaves it Nothing rather than an empty array.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ResultField() As EArchiveInvoice
        
        ''' <summary>
        ''' Receiving an Exception element only fills this field. No code in this class raises an
        ''' error from it, so the caller has to inspect it after each call.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ExceptionField As ThrowException
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CustomParametersField() As CustomParameter
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Result and Exception are both optional and are left out when Nothing. A caller has to
        ''' check each one for Nothing and cannot rely on either being present.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public Property Result() As EArchiveInvoice()
            Get
                ' Result has no Order and is read first, followed by Exception at Order 1 and
                ' CustomParameters at Order 2.
                Return Me.ResultField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ResultField, value) <> true) Then
                    Me.ResultField = value
                    Me.RaisePropertyChanged("Result")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Property Exception() As ThrowException
            Get
                Return Me.ExceptionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ExceptionField, value) <> true) Then
                    Me.ExceptionField = value
                    Me.RaisePropertyChanged("Exception")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' These CustomParameters are a separate array from the request's member of the same name.
        ''' Nothing in this class copies one into the other.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Property CustomParameters() As CustomParameter()
            Get
                Return Me.CustomParametersField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CustomParametersField, value) <> true) Then
                    Me.CustomParametersField = value
                    Me.RaisePropertyChanged("CustomParameters")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' EArchiveInvoice serves both as an item of the list response and as an entry of the mark
    ''' request's InvoiceList. A deserialized invoice can therefore be placed in a mark request and
    ''' sent back together with its ExtensionData.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="EArchiveInvoice", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Public Class EArchiveInvoice
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerialized()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' None of the members of this class is marked IsRequired, so a message may carry any
        ''' subset of them. Members that are absent stay Nothing after deserialization.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IDField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UUIDField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ProfileIDField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private InvoiceTypeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EArchiveTypeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SendingTypeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusDescriptionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IssueDateField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PayableAmountField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TaxableAmountField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CurrencyCodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ReportedField As String
        
        ''' <summary>
        ''' ContentField is the only field here that is not a String. The class neither sizes nor
        ''' checks these bytes.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ContentField() As Byte
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SenderIdentifierField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SenderNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ReceiverIdentifierField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ReceiverNameField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ID and UUID have no Order, so they are written first, alphabetically, ahead of ProfileID
        ''' at Order 2. The unused Order 1 does no harm, because only the relative order counts.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public Property ID() As String
            Get
                Return Me.IDField
            End Get
            Set
                If (Object.ReferenceEquals(Me.IDField, value) <> true) Then
                    Me.IDField = value
                    Me.RaisePropertyChanged("ID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public Property UUID() As String
            Get
                Return Me.UUIDField
            End Get
            Set
                If (Object.ReferenceEquals(Me.UUIDField, value) <> true) Then
                    Me.UUIDField = value
                    Me.RaisePropertyChanged("UUID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Property ProfileID() As String
            Get
                Return Me.ProfileIDField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ProfileIDField, value) <> true) Then
                    Me.ProfileIDField = value
                    Me.RaisePropertyChanged("ProfileID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' InvoiceType, EArchiveType and SendingType are plain strings. No set of allowed values is
        ''' enforced in this class.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public Property InvoiceType() As String
            Get
                Return Me.InvoiceTypeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.InvoiceTypeField, value) <> true) Then
                    Me.InvoiceTypeField = value
                    Me.RaisePropertyChanged("InvoiceType")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public Property EArchiveType() As String
            Get
                Return Me.EArchiveTypeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.EArchiveTypeField, value) <> true) Then
                    Me.EArchiveTypeField = value
                    Me.RaisePropertyChanged("EArchiveType")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public Property SendingType() As String
            Get
                Return Me.SendingTypeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SendingTypeField, value) <> true) Then
                    Me.SendingTypeField = value
                    Me.RaisePropertyChanged("SendingType")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Status and StatusDescription are independent strings, and the class does not keep them
        ''' consistent. Either one may be Nothing while the other is set.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public Property Status() As String
            Get
                Return Me.StatusField
            End Get
            Set
                If (Object.ReferenceEquals(Me.StatusField, value) <> true) Then
                    Me.StatusField = value
                    Me.RaisePropertyChanged("Status")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public Property StatusDescription() As String
            Get
                Return Me.StatusDescriptionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.StatusDescriptionField, value) <> true) Then
                    Me.StatusDescriptionField = value
                    Me.RaisePropertyChanged("StatusDescription")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' IssueDate is kept as text. No date parsing or validation happens here, so its format is
        ''' whatever the message carries.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public Property IssueDate() As String
            Get
                Return Me.IssueDateField
            End Get
            Set
                If (Object.ReferenceEquals(Me.IssueDateField, value) <> true) Then
                    Me.IssueDateField = value
                    Me.RaisePropertyChanged("IssueDate")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Amounts are kept as text. Turning them into numbers, including the choice of decimal
        ''' separator, is left to the caller.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=9)>  _
        Public Property PayableAmount() As String
            Get
                Return Me.PayableAmountField
            End Get
            Set
                If (Object.ReferenceEquals(Me.PayableAmountField, value) <> true) Then
                    Me.PayableAmountField = value
                    Me.RaisePropertyChanged("PayableAmount")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=10)>  _
        Public Property TaxableAmount() As String
            Get
                Return Me.TaxableAmountField
            End Get
            Set
                ' In code, TaxableAmount is unrelated to PayableAmount. No sum or comparison
                ' between them is computed here.
                If (Object.ReferenceEquals(Me.TaxableAmountField, value) <> true) Then
                    Me.TaxableAmountField = value
                    Me.RaisePropertyChanged("TaxableAmount")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' CurrencyCode is not tied to the amount fields in code. Reading PayableAmount and
        ''' TaxableAmount in a given currency is left to the caller.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=11)>  _
        Public Property CurrencyCode() As String
            Get
                Return Me.CurrencyCodeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CurrencyCodeField, value) <> true) Then
                    Me.CurrencyCodeField = value
                    Me.RaisePropertyChanged("CurrencyCode")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Reported is text, not a Boolean, so callers compare its string value themselves. Nothing
        ''' means the element was absent, not false.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=12)>  _
        Public Property Reported() As String
            Get
                Return Me.ReportedField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ReportedField, value) <> true) Then
                    Me.ReportedField = value
                    Me.RaisePropertyChanged("Reported")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The serializer carries a byte array in the XML as base64 text. Nothing omits the
        ''' element; an empty array is still written.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=13)>  _
        Public Property Content() As Byte()
            Get
                ' The getter returns the stored array itself rather than a copy, so every caller
                ' reading Content shares the same bytes.
                Return Me.ContentField
            End Get
            Set
                ' The array is compared by reference. Changing bytes inside the current array
                ' raises nothing; only assigning a different array raises PropertyChanged.
                If (Object.ReferenceEquals(Me.ContentField, value) <> true) Then
                    Me.ContentField = value
                    Me.RaisePropertyChanged("Content")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Sender and receiver each arrive as an identifier plus a name, all separate strings at
        ''' Orders 14 to 17. The class does not check that an identifier and its name belong
        ''' together.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=14)>  _
        Public Property SenderIdentifier() As String
            Get
                Return Me.SenderIdentifierField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SenderIdentifierField, value) <> true) Then
                    Me.SenderIdentifierField = value
                    Me.RaisePropertyChanged("SenderIdentifier")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=15)>  _
        Public Property SenderName() As String
            Get
                Return Me.SenderNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SenderNameField, value) <> true) Then
                    Me.SenderNameField = value
                    Me.RaisePropertyChanged("SenderName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=16)>  _
        Public Property ReceiverIdentifier() As String
            Get
                Return Me.ReceiverIdentifierField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ReceiverIdentifierField, value) <> true) Then
                    Me.ReceiverIdentifierField = value
                    Me.RaisePropertyChanged("ReceiverIdentifier")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=17)>  _
        Public Property ReceiverName() As String
            Get
                Return Me.ReceiverNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ReceiverNameField, value) <> true) Then
                    Me.ReceiverNameField = value
                    Me.RaisePropertyChanged("ReceiverName")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Each invoice raises its own events. The response object does not subscribe to them, so a
        ''' change inside an invoice is not reported as a change of Result.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' This request pairs a list of invoices with a single MarkValue, so every invoice in
    ''' InvoiceList is sent under the same flag. Marking invoices with different values takes
    ''' separate requests.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DGNMarkEArchiveInvoiceRequestType", [Namespace]:="http://schemas.doganedonusum.com/"),  _
     System.SerializableAttribute()>  _
    Public Class DGNMarkEArchiveInvoiceRequestType
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerialized()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' InvoiceListField can be Nothing or empty, and nothing here rejects either. An empty
        ''' array still produces an InvoiceList element, while Nothing omits it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private InvoiceListField() As EArchiveInvoice
        
        ''' <summary>
        ''' Unlike the other fields in this class, MarkValueField has no OptionalField mark, so a
        ''' binary stream must contain it.
        ''' </summary>
        Private MarkValueField As Flag
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ParametersField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CustomParametersField() As CustomParameter
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' InvoiceList, MarkValue and Parameters carry no Order, so the serializer writes them
        ''' before CustomParameters at Order 3 and sorts them alphabetically among themselves.
        ''' Renaming any of the three can move its element in the message.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public Property InvoiceList() As EArchiveInvoice()
            Get
                ' The setter keeps the caller's array reference without copying it, so edits the
                ' caller makes to that array before sending change what is sent.
                Return Me.InvoiceListField
            End Get
            Set
                If (Object.ReferenceEquals(Me.InvoiceListField, value) <> true) Then
                    Me.InvoiceListField = value
                    Me.RaisePropertyChanged("InvoiceList")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' MarkValue is required and always sent. If it is never assigned, the default Flag value
        ''' goes out.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property MarkValue() As Flag
            Get
                Return Me.MarkValueField
            End Get
            Set
                If (Me.MarkValueField.Equals(value) <> true) Then
                    Me.MarkValueField = value
                    ' Worked case: a fresh request holds the default Flag, so assigning that same
                    ' default raises no event. The request still sends the value, because
                    ' MarkValue is required.
                    Me.RaisePropertyChanged("MarkValue")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' With no Order on InvoiceList, MarkValue and Parameters, the wire sequence is
        ''' InvoiceList, MarkValue, Parameters, then CustomParameters. Unlike the list request,
        ''' Parameters here comes before any ordered member.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public Property Parameters() As String
            Get
                Return Me.ParametersField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ParametersField, value) <> true) Then
                    Me.ParametersField = value
                    Me.RaisePropertyChanged("Parameters")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public Property CustomParameters() As CustomParameter()
            Get
                Return Me.CustomParametersField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CustomParametersField, value) <> true) Then
                    Me.CustomParametersField = value
                    Me.RaisePropertyChanged("CustomParameters")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Every call inside this class passes its own property name, so handlers can switch on
            ' PropertyName. Protected access lets a derived class raise the event for members it
            ' adds.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
