''' <summary>
''' Keeps program-wide shared state in public module fields: three tender lists, the selected list
''' item, paging, filter, a column-width flag and the server address, plus the tender record the
''' lists hold.
''' </summary>
Module TenderObjects
    ''' <summary>
    ''' These lists are declared without New, so each stays Nothing until other code assigns it.
    ''' </summary>
    Public myTenders As List(Of tender)
    Public myFavoriteTenders As List(Of tender)
    Public myContracts As List(Of tender)
    Public currentItem As ListViewItem
    Public currentPage As Integer = 1
    Public filter As String = ""
    Public doNotSaveColumnsWidth As Boolean = True
    ''' <summary>
    ''' Read from the application settings when the module's fields are initialized, so later
    ''' settings changes don't reach it unless it is reassigned.
    ''' </summary>
    Public ServerURL As String = My.Settings.TendersServer

    ''' <summary>
    ''' Plain data record: unset DateTime properties stay at DateTime.MinValue and StartPrice at
    ''' zero.
    ''' </summary>
    Public Class tender
        Public Property ID As Integer
        Public Property ExternalID As String
        Public Property TenderSiteID As Integer
        Public Property Name As String
        Public Property Address As String
        Public Property StartPrice As Decimal
        Public Property Organization As String
        Public Property PublishDate As DateTime
        Public Property RegistrationEndDate As DateTime
        Public Property AuctionDate As DateTime
        Public Property Status As String
        Public Property Details As String
        Public Property URL As String
        Public Property Category As String
    End Class

End Module
