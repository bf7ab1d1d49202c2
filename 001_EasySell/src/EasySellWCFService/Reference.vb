Option Strict On
Option Explicit On


Namespace EasySellWCFService
    
    ''' <summary>
    ''' Data contract that carries a file name and its bytes to the UploadFile and UploadImage
    ''' operations. The Name and Namespace in the attribute must equal the ones the service uses, or
    ''' the members will not bind when the message is read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="UserFile", [Namespace]:="http://schemas.datacontract.org/2004/07/EasySellService"),  _
     System.SerializableAttribute()>  _
    Public Class UserFile
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds members that arrive in a message but are not declared here, so they can be sent
        ''' back unchanged on a round trip. The NonSerialized attribute keeps it out of binary
        ''' serialization.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Because of OptionalField, binary deserialization still succeeds when an older payload
        ''' lacks this field, and the field stays Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UserFileNameField As String
        
        ''' <summary>
        ''' The whole file is held in memory as one array and travels in a single message.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UserFileStreamField() As Byte
        
        ''' <summary>
        ''' The data contract serializer reads and writes this through IExtensibleDataObject, and
        ''' callers normally leave it untouched.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UserFileName() As String
            Get
                Return Me.UserFileNameField
            End Get
            Set
                ' The check compares references, not text. Assigning an equal but distinct string
                ' still stores it and raises PropertyChanged, while assigning the same instance
                ' again does nothing.
                If (Object.ReferenceEquals(Me.UserFileNameField, value) <> true) Then
                    Me.UserFileNameField = value
                    Me.RaisePropertyChanged("UserFileName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UserFileStream() As Byte()
            Get
                Return Me.UserFileStreamField
            End Get
            Set
                ' The same reference test applies here. A new array with identical bytes raises
                ' the event, but editing bytes inside the current array raises nothing because the
                ' reference does not change.
                If (Object.ReferenceEquals(Me.UserFileStreamField, value) <> true) Then
                    Me.UserFileStreamField = value
                    Me.RaisePropertyChanged("UserFileStream")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' In VB, RaiseEvent with no subscribers is a no-op, so no Nothing check is needed.
            ' Handlers run synchronously inside the property setter.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' ConfigurationName is the value the contract attribute of an endpoint in the configuration
    ''' must hold for ClientBase to find that endpoint.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="EasySellWCFService.IEasySellWCFService")>  _
    Public Interface IEasySellWCFService
        
        ''' <summary>
        ''' Each Action and ReplyAction string must equal the one on the service operation, or the
        ''' call will not be dispatched. ServiceKnownType lets an argument or result declared as
        ''' Object carry a UserFile.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IEasySellWCFService/UpgradeDataBase", ReplyAction:="http://tempuri.org/IEasySellWCFService/UpgradeDataBaseResponse"),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(UserFile))>  _
        Function UpgradeDataBase(ByVal serverName As String) As Object
        
        <System.ServiceModel.ServiceKnownTypeAttribute(GetType(UserFile)),  _
         System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IEasySellWCFService/CreateDataBase", ReplyAction:="http://tempuri.org/IEasySellWCFService/CreateDataBaseResponse")>  _
        Function CreateDataBase(ByVal serverName As String) As Object
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IEasySellWCFService/BackUpDataBase", ReplyAction:="http://tempuri.org/IEasySellWCFService/BackUpDataBaseResponse"),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(UserFile))>  _
        Function BackUpDataBase(ByVal serverName As String) As Object
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IEasySellWCFService/DeleteDataBase", ReplyAction:="http://tempuri.org/IEasySellWCFService/DeleteDataBaseResponse"),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(UserFile))>  _
        Function DeleteDataBase(ByVal serverName As String) As Object
        
        <System.ServiceModel.ServiceKnownTypeAttribute(GetType(UserFile)),  _
         System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IEasySellWCFService/GetAvailableBackUps", ReplyAction:="http://tempuri.org/IEasySellWCFService/GetAvailableBackUpsResponse")>  _
        Function GetAvailableBackUps(ByVal serverName As String) As Object
        
        ''' <summary>
        ''' fileName selects the backup to restore, and the client passes it through unchanged.
        ''' </summary>
        <System.ServiceModel.ServiceKnownTypeAttribute(GetType(UserFile)),  _
         System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IEasySellWCFService/RestoreDataBase", ReplyAction:="http://tempuri.org/IEasySellWCFService/RestoreDataBaseResponse")>  _
        Function RestoreDataBase(ByVal serverName As String, ByVal fileName As String) As Object
        
        ''' <summary>
        ''' The method name must keep its current spelling, because the Action string is built from
        ''' it and has to match the service.
        ''' </summary>
        <System.ServiceModel.ServiceKnownTypeAttribute(GetType(UserFile)),  _
         System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IEasySellWCFService/ExecuteSQLTransation", ReplyAction:="http://tempuri.org/IEasySellWCFService/ExecuteSQLTransationResponse")>  _
        Function ExecuteSQLTransation(ByVal serverName As String, ByVal SQLTransaction As String) As Object
        
        ''' <summary>
        ''' The file content travels inside userFile, while CardID and fileName go as separate
        ''' message parts next to it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IEasySellWCFService/UploadFile", ReplyAction:="http://tempuri.org/IEasySellWCFService/UploadFileResponse"),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(UserFile))>  _
        Function UploadFile(ByVal serverName As String, ByVal userFile As UserFile, ByVal CardID As String, ByVal fileName As String) As Object
        
        ''' <summary>
        ''' The result comes back as a bare byte array, not wrapped in UserFile, so this operation
        ''' declares no known type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IEasySellWCFService/DownloadFile", ReplyAction:="http://tempuri.org/IEasySellWCFService/DownloadFileResponse")>  _
        Function DownloadFile(ByVal serverName As String, ByVal CardID As String, ByVal fileName As String) As Byte()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IEasySellWCFService/UploadImage", ReplyAction:="http://tempuri.org/IEasySellWCFService/UploadImageResponse"),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(UserFile))>  _
        Function UploadImage(ByVal serverName As String, ByVal userFile As UserFile, ByVal GoodID As String, ByVal fileName As String) As Object
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IEasySellWCFService/DownloadImage", ReplyAction:="http://tempuri.org/IEasySellWCFService/DownloadImageResponse")>  _
        Function DownloadImage(ByVal serverName As String, ByVal GoodID As String, ByVal fileName As String) As Byte()
        
        ''' <summary>
        ''' This is the one operation typed as String rather than Object or Byte().
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IEasySellWCFService/GetCurrentVersion", ReplyAction:="http://tempuri.org/IEasySellWCFService/GetCurrentVersionResponse")>  _
        Function GetCurrentVersion(ByVal serverName As String) As String
    End Interface
    
    '''<summary>
    '''Пояснение для MSDN. Класс выставляет операции веб-службы, описанные в интерфейсе IEasySellWCFService.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class EasySellWCFServiceClient
        Inherits System.ServiceModel.ClientBase(Of IEasySellWCFService)
        Implements IEasySellWCFService
        
        ''' <summary>
        ''' Uses the only endpoint configured for this contract. ClientBase throws if the
        ''' configuration has no such endpoint or has more than one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Picks the endpoint element by its name attribute when several exist.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes binding settings from the named endpoint but overrides the address it configures.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the client entirely in code, so no configuration entry is needed.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Each operation forwards its arguments to the channel, which ClientBase opens on first
        ''' use. Any exception is caught, not only network failures, so a fault returned by the
        ''' service is treated the same way. The caller never receives the exception or a value.
        ''' </summary>
        Public Function UpgradeDataBase(ByVal serverName As String) As Object Implements IEasySellWCFService.UpgradeDataBase
            Try
                Return MyBase.Channel.UpgradeDataBase(serverName)
            Catch ex As Exception
                ' ShowDialog on the form's default instance blocks until the user closes it. The
                ' End on the next line then terminates the whole application.
                frmServerDownMessage.ShowDialog()
                End
                
            End Try
        End Function
        
        ''' <summary>
        ''' Failure handling is identical to UpgradeDataBase: a dialog is shown, then the process
        ''' ends.
        ''' </summary>
        Public Function CreateDataBase(ByVal serverName As String) As Object Implements IEasySellWCFService.CreateDataBase
            Try
                Return MyBase.Channel.CreateDataBase(serverName)
            Catch ex As Exception
                frmServerDownMessage.ShowDialog()
                End
                
            End Try
        End Function
        
        ''' <summary>
        ''' A backup failure on the service side also lands in this Catch and closes the
        ''' application.
        ''' </summary>
        Public Function BackUpDataBase(ByVal serverName As String) As Object Implements IEasySellWCFService.BackUpDataBase
            Try
                Return MyBase.Channel.BackUpDataBase(serverName)
            Catch ex As Exception
                frmServerDownMessage.ShowDialog()
                End
                
            End Try
        End Function
        
        ''' <summary>
        ''' Like the other wrappers, this either returns the service's result or never returns.
        ''' </summary>
        Public Function DeleteDataBase(ByVal serverName As String) As Object Implements IEasySellWCFService.DeleteDataBase
            Try
                Return MyBase.Channel.DeleteDataBase(serverName)
            Catch ex As Exception
                frmServerDownMessage.ShowDialog()
                End
                
            End Try
        End Function
        
        ''' <summary>
        ''' The result type is Object, so callers must cast whatever the service returns.
        ''' </summary>
        Public Function GetAvailableBackUps(ByVal serverName As String) As Object Implements IEasySellWCFService.GetAvailableBackUps
            Try
                Return MyBase.Channel.GetAvailableBackUps(serverName)
            Catch ex As Exception
                frmServerDownMessage.ShowDialog()
                End
                
            End Try
        End Function
        
        ''' <summary>
        ''' Any error during restore closes the application after the dialog.
        ''' </summary>
        Public Function RestoreDataBase(ByVal serverName As String, ByVal fileName As String) As Object Implements IEasySellWCFService.RestoreDataBase
            Try
                Return MyBase.Channel.RestoreDataBase(serverName, fileName)
            Catch ex As Exception
                frmServerDownMessage.ShowDialog()
                End
                
            End Try
        End Function
        
        ''' <summary>
        ''' The SQL text is passed as is. An error raised while it runs on the service side also
        ''' ends the client.
        ''' </summary>
        Public Function ExecuteSQLTransation(ByVal serverName As String, ByVal SQLTransaction As String) As Object Implements IEasySellWCFService.ExecuteSQLTransation
            Try
                Return MyBase.Channel.ExecuteSQLTransation(serverName, SQLTransaction)
            Catch ex As Exception
                frmServerDownMessage.ShowDialog()
                End
                
            End Try
        End Function
        
        ''' <summary>
        ''' The whole userFile, including its byte array, is serialized into one request.
        ''' </summary>
        Public Function UploadFile(ByVal serverName As String, ByVal userFile As UserFile, ByVal CardID As String, ByVal fileName As String) As Object Implements IEasySellWCFService.UploadFile
            Try
                Return MyBase.Channel.UploadFile(serverName, userFile, CardID, fileName)
            Catch ex As Exception
                frmServerDownMessage.ShowDialog()
                End
                
            End Try
        End Function
        
        ''' <summary>
        ''' On success, this returns the bytes sent by the service.
        ''' </summary>
        Public Function DownloadFile(ByVal serverName As String, ByVal CardID As String, ByVal fileName As String) As Byte() Implements IEasySellWCFService.DownloadFile
            Try
                Return MyBase.Channel.DownloadFile(serverName, CardID, fileName)
            Catch ex As Exception
                frmServerDownMessage.ShowDialog()
                End
                
            End Try
        End Function
        
        ''' <summary>
        ''' Mirrors UploadFile, with GoodID in place of CardID.
        ''' </summary>
        Public Function UploadImage(ByVal serverName As String, ByVal userFile As UserFile, ByVal GoodID As String, ByVal fileName As String) As Object Implements IEasySellWCFService.UploadImage
            Try
                Return MyBase.Channel.UploadImage(serverName, userFile, GoodID, fileName)
            Catch ex As Exception
                frmServerDownMessage.ShowDialog()
                End
                
            End Try
        End Function
        
        ''' <summary>
        ''' Mirrors DownloadFile, with GoodID in place of CardID.
        ''' </summary>
        Public Function DownloadImage(ByVal serverName As String, ByVal GoodID As String, ByVal fileName As String) As Byte() Implements IEasySellWCFService.DownloadImage
            Try
                Return MyBase.Channel.DownloadImage(serverName, GoodID, fileName)
            Catch ex As Exception
                frmServerDownMessage.ShowDialog()
                End
                
            End Try
        End Function
        
        ''' <summary>
        ''' This wrapper does not end the application on failure.
        ''' </summary>
        Public Function GetCurrentVersion(ByVal serverName As String) As String Implements IEasySellWCFService.GetCurrentVersion
            Try
                Return MyBase.Channel.GetCurrentVersion(serverName)
            Catch ex As Exception
                frmServerDownMessage.ShowDialog()
                
                ' After the dialog, Nothing is returned, so callers must treat Nothing as "version
                ' unknown".
                Return Nothing
            End Try
        End Function
    End Class
End Namespace
