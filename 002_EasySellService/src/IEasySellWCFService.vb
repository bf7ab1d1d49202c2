Imports System.ServiceModel
Imports System.Runtime.Serialization

' Контракт службы. Клиент (001, Reference.vb) ждёт его под именем IEasySellWCFService в пространстве http://tempuri.org/
<ServiceContract()>
<ServiceKnownType(GetType(UserFile))>
Public Interface IEasySellWCFService

    <OperationContract()>
    Function UpgradeDataBase(ByVal serverName As String) As Object

    <OperationContract()>
    Function CreateDataBase(ByVal serverName As String) As Object

    <OperationContract()>
    Function BackUpDataBase(ByVal serverName As String) As Object

    <OperationContract()>
    Function DeleteDataBase(ByVal serverName As String) As Object

    <OperationContract()>
    Function GetAvailableBackUps(ByVal serverName As String) As Object

    <OperationContract()>
    Function RestoreDataBase(ByVal serverName As String, ByVal fileName As String) As Object

    <OperationContract()>
    Function ExecuteSQLTransation(ByVal serverName As String, ByVal SQLTransaction As String) As Object

    <OperationContract()>
    Function UploadFile(ByVal serverName As String, ByVal userFile As UserFile, ByVal CardID As String, ByVal fileName As String) As Object

    <OperationContract()>
    Function DownloadFile(ByVal serverName As String, ByVal CardID As String, ByVal fileName As String) As Byte()

    <OperationContract()>
    Function UploadImage(ByVal serverName As String, ByVal userFile As UserFile, ByVal GoodID As String, ByVal fileName As String) As Object

    <OperationContract()>
    Function DownloadImage(ByVal serverName As String, ByVal GoodID As String, ByVal fileName As String) As Byte()

    <OperationContract()>
    Function GetCurrentVersion(ByVal serverName As String) As String

End Interface

' Файл, передаваемый клиентом на сервер (документ карточки или изображение товара)
<DataContract()>
Public Class UserFile

    <DataMember()>
    Public Property UserFileName As String

    <DataMember()>
    Public Property UserFileStream As Byte()

End Class
