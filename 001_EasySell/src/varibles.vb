''' <summary>
''' Holds process-wide state as public module fields: connection and login values, current record
''' selections, permission sets, cached record lists and display limits. It also declares the plain
''' property classes that those lists carry. The field initializers run once, when the module is
''' first touched, so values read from the environment or settings are fixed at that moment. None of
''' the classes has behaviour or validation, so every value is stored as given. The lists and rule
''' objects are only declared here and stay Nothing until something assigns them, so readers must
''' allow for that.
''' </summary>
Module Varibles
    ''' <summary>
    ''' Left as Nothing here, so reading any of its properties before an instance is assigned throws
    ''' a NullReferenceException.
    ''' </summary>
    Public myOrganizationCredits As organizationCredits
    ''' <summary>
    ''' Built by plain concatenation with no trailing separator. If ApplicationData resolves to
    ''' C:\Users\someone\AppData\Roaming, this becomes C:\Users\someone\AppData\Roaming\EasySell, so
    ''' file names must be joined with a leading backslash or Path.Combine. The folder itself is not
    ''' created here.
    ''' </summary>
    Public appPath As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\EasySell"
    Public login As String
    Public password As String
    Public workOnLine As Boolean = False
    Public serverIP As String
    Public port As String
    Public serverName As String
    ''' <summary>
    ''' Copied from the SupportServer setting once, at module initialization. Later changes to
    ''' My.Settings do not reach this field unless it is reassigned.
    ''' </summary>
    Public URL As String = My.Settings.SupportServer
    ''' <summary>
    ''' Holds the text "30", not a number, so any ordering against other version strings is by
    ''' character unless both are parsed first.
    ''' </summary>
    Public version As String = 30.ToString
    Public ErrorDescription As String = ""
    Public selectedReport As String = ""
    Public useUCaseWhenSearching As Boolean = False
    Public myRules As clientRules
    Public usersRules As List(Of userRules)
    Public tempResources As String
    ''' <summary>
    ''' The good, service, contact and organization selections start at the type default of 0,
    ''' whereas the card selection below starts at -1.
    ''' </summary>
    Public selectedGoodID As Long
    Public selectedServiceID As Long
    ''' <summary>
    ''' Card selection keeps -1 as its unset value in two forms: the ID as text and the list
    ''' position as an integer. Because card.ID is an Integer, matching a card against this field
    ''' needs a conversion on one side.
    ''' </summary>
    Public selectedCardID As String = "-1"
    Public selectedCardIndex As Integer = -1
    Public selectedContactID As Integer
    Public selectedOrganizationID As Integer
    Public EmailLic As String
    Public Demo As Boolean = False
    Public useSMSGate As Boolean = False
    Public passwordSMSGate As String = ""
    Public isPrintNeeded As Boolean = False
    ''' <summary>
    ''' These start as True and 500. Being shared module fields, a change made anywhere in the
    ''' process is seen by every later reader.
    ''' </summary>
    Public limitRows As Boolean = True
    Public limitRowsAmount As Integer = 500
    ''' <summary>
    ''' Property bag for the organization's own details. NDS is a Double, while the other values,
    ''' bank numbers included, are strings, so leading zeros in those numbers are kept.
    ''' </summary>
    Public Class organizationCredits
        Public Property OfficialName As String
        Public Property TradeName As String
        Public Property Bank As String
        Public Property BankKPP As String
        Public Property BankBIK As String
        Public Property BankRS As String
        Public Property BankKS As String
        Public Property INN As String
        Public Property Address As String
        Public Property Phone As String
        Public Property Email As String
        Public Property Site As String
        Public Property NDS As Double
        Public Property Money As String
        Public Property SWIFT As String
        Public Property IBAN As String
    End Class
    ''' <summary>
    ''' Discount and Amount are Decimal while card.Discount is a Double, so combining them needs an
    ''' explicit conversion under Option Strict. StartDate and EndDate are strings, so any
    ''' date-range test must parse them first and depends on their text format.
    ''' </summary>
    Public Class discounts
        Public Property ID As Integer
        Public Property ProductOrService As String
        Public Property ProductOrServiceID As Integer
        Public Property Discount As Decimal
        Public Property Amount As Decimal
        Public Property StartDate As String
        Public Property EndDate As String
        Public Property CardID As Integer

    End Class
    ''' <summary>
    ''' Holds 21 add/edit/delete flags across seven record kinds, plus six area flags. A new
    ''' instance has every flag False until each one is set.
    ''' </summary>
    Public Class clientRules
        Public Property OrganizationAdd As Boolean
        Public Property OrganizationEdit As Boolean
        Public Property OrganizationDelete As Boolean
        Public Property PrivatePersonAdd As Boolean
        Public Property PrivatePersonEdit As Boolean
        Public Property PrivatePersonDelete As Boolean
        Public Property GoodsAdd As Boolean
        Public Property GoodsEdit As Boolean
        Public Property GoodsDelete As Boolean
        Public Property SellsAdd As Boolean
        Public Property SellsEdit As Boolean
        Public Property SellsDelete As Boolean
        Public Property ServicesAdd As Boolean
        Public Property ServicesEdit As Boolean
        Public Property ServicesDelete As Boolean
        Public Property ServicesSellsAdd As Boolean
        Public Property ServicesSellsEdit As Boolean
        Public Property ServicesSellsDelete As Boolean
        Public Property DiscountsAdd As Boolean
        Public Property DiscountsEdit As Boolean
        Public Property DiscountsDelete As Boolean

        Public Property Administrator As Boolean
        Public Property Sells As Boolean
        Public Property Finances As Boolean
        Public Property Statistic As Boolean
        Public Property Store As Boolean
        Public Property Auctions As Boolean
    End Class
    ''' <summary>
    ''' Carries the same 27 flags as clientRules, plus Login and Password. The two classes share no
    ''' base type, so copying one into the other has to be done property by property.
    ''' </summary>
    Public Class userRules
        Public Property Login As String
        Public Property Password As String
        Public Property OrganizationAdd As Boolean
        Public Property OrganizationEdit As Boolean
        Public Property OrganizationDelete As Boolean
        Public Property PrivatePersonAdd As Boolean
        Public Property PrivatePersonEdit As Boolean
        Public Property PrivatePersonDelete As Boolean
        Public Property GoodsAdd As Boolean
        Public Property GoodsEdit As Boolean
        Public Property GoodsDelete As Boolean
        Public Property SellsAdd As Boolean
        Public Property SellsEdit As Boolean
        Public Property SellsDelete As Boolean
        Public Property ServicesAdd As Boolean
        Public Property ServicesEdit As Boolean
        Public Property ServicesDelete As Boolean
        Public Property ServicesSellsAdd As Boolean
        Public Property ServicesSellsEdit As Boolean
        Public Property ServicesSellsDelete As Boolean
        Public Property DiscountsAdd As Boolean
        Public Property DiscountsEdit As Boolean
        Public Property DiscountsDelete As Boolean

        Public Property Administrator As Boolean
        Public Property Sells As Boolean
        Public Property Finances As Boolean
        Public Property Statistic As Boolean
        Public Property Store As Boolean
        Public Property Auctions As Boolean
    End Class
    ''' <summary>
    ''' ID is an Integer, so it does not compare directly with the String selectedCardID. Discount
    ''' is a Double, unlike the Decimal used in discounts.
    ''' </summary>
    Public Class card
        Public Property ID As Integer
        Public Property Organization As String
        Public Property Address As String
        Public Property Comment As String
        Public Property Attachment As String
        Public Property Flag As String
        Public Property Group As String
        Public Property Discount As Double
        Public Property INN As String
        Public Property Bank As String
        Public Property BankKPP As String
        Public Property BankBIK As String
        Public Property BankRS As String
        Public Property BankKS As String
        Public Property SWIFT As String
        Public Property IBAN As String
        Public Property Code As String
    End Class
    Public Class contact
        Public Property ID As Integer
        Public Property Surname As String
        Public Property Name As String
        Public Property MiddleName As String
        Public Property Rank As String
        Public Property Department As String
        Public Property Phone As String
        Public Property Email As String
        Public Property ICQ As String
        Public Property Skype As String
        Public Property Jabber As String
        Public Property Site As String
        Public Property OrganizationID As Integer
    End Class
    ''' <summary>
    ''' ID and DateTime are strings, so sorting tasks by either orders them as text, e.g. "10"
    ''' before "9", unless they are parsed first.
    ''' </summary>
    Public Class task
        Public Property ID As String
        Public Property Type As String
        Public Property Task As String
        Public Property Remember As String
        Public Property DateTime As String
        Public Property Finished As Boolean
    End Class
    ''' <summary>
    ''' Price, SellPrice and Quantity are strings, so totals require parsing each value first, and
    ''' the result depends on the number format of the text.
    ''' </summary>
    Public Class good
        Public Property ID As Long
        Public Property Name As String
        Public Property Price As String
        Public Property SellPrice As String
        Public Property Dimension As String
        Public Property Type As String
        Public Property Provider As String
        Public Property Quantity As String
        Public Property URL As String
        Public Property Store As String
        Public Property Attachment As String
        Public Property Artikel As String
        Public Property Description As String
    End Class
    ''' <summary>
    ''' GoodID is a Long like good.ID, so the two match directly. EmployeeID is a String while
    ''' employee.ID is an Integer, so linking a sale to staff needs a conversion.
    ''' </summary>
    Public Class sell
        Public Property OrganizationID As Integer
        Public Property ID As Long
        Public Property GoodID As Long
        Public Property Name As String
        Public Property Price As String
        Public Property Dimension As String
        Public Property Type As String
        Public Property Provider As String
        Public Property Quantity As String
        Public Property URL As String
        Public Property DateTime As String
        Public Property Comment As String
        Public Property Store As String
        Public Property EmployeeID As String
    End Class
    ''' <summary>
    ''' Has no catalogue item ID, unlike sell's GoodID. Price, Time and Quantity are strings.
    ''' </summary>
    Public Class serviceSell
        Public Property OrganizationID As Integer
        Public Property ID As Long
        Public Property Name As String
        Public Property Price As String
        Public Property Time As String
        Public Property Type As String
        Public Property Resources As String
        Public Property Quantity As String
        Public Property DateTime As String
        Public Property Comment As String
        Public Property Store As String

        Public Property EmployeeID As String
    End Class
    Public Class employee
        Public Property ID As Integer
        Public Property Surname As String
        Public Property Name As String
        Public Property MiddleName As String
        Public Property Department As String
        Public Property Post As String
        Public Property Phone As String
        Public Property Email As String
        Public Property ICQ As String
        Public Property Skype As String
        Public Property Jabber As String
        Public Property Comment As String
        Public Property Store As String
    End Class
    ''' <summary>
    ''' GoodOrServiceID is a Decimal, so an equality test against good.ID (Long) or service.ID
    ''' (Integer) widens the integer side to Decimal. EmployeeID is a String, as it is in sell.
    ''' </summary>
    Public Class employeeReward
        Public Property ID As Integer
        Public Property EmployeeID As String

        Public Property GoodsFixedReward As Decimal
        Public Property GoodsPercentReward As Decimal

        Public Property ServicesFixedReward As Decimal
        Public Property ServicesPercentReward As Decimal

        Public Property Type As String
        Public Property GoodOrServiceID As Decimal
    End Class
    ''' <summary>
    ''' Store records use an Integer ID, while goods, sales, services and employees refer to a store
    ''' through a String property.
    ''' </summary>
    Public Class store
        Public Property ID As Integer
        Public Property Name As String
        Public Property Address As String
        Public Property Phone As String
        Public Property Email As String
        Public Property Description As String
    End Class
    ''' <summary>
    ''' group, type and servicetype each wrap a single Name with no ID, so lists of them are just
    ''' lists of names, and nothing here prevents duplicates.
    ''' </summary>
    Public Class group
        Public Property Name As String
    End Class
    Public Class type
        Public Property Name As String
    End Class
    Public Class servicetype
        Public Property Name As String
    End Class
    ''' <summary>
    ''' Name, Price, Time, Type, Store and Resources also appear on serviceSell with the same String
    ''' types, so a sale can be filled by copying them across.
    ''' </summary>
    Public Class service
        Public Property ID As Integer
        Public Property Name As String
        Public Property Price As String
        Public Property Time As String
        Public Property Type As String
        Public Property Store As String
        Public Property Resources As String
    End Class
    ''' <summary>
    ''' rss_ holds one feed address, and rsscontent holds one item's title, description and link,
    ''' all as strings.
    ''' </summary>
    Public Class rss_
        Public Property URL As String
    End Class
    Public Class rsscontent
        Public Property Title As String
        Public Property Description As String
        Public Property Link As String
    End Class

    ''' <summary>
    ''' Each cached list starts as Nothing. A new List must be assigned before calling Add or
    ''' iterating, or a NullReferenceException follows.
    ''' </summary>
    Public myCards As List(Of card)
    ''' <summary>
    ''' One statement declares three separate list fields, so assigning one does not initialize the
    ''' other two.
    ''' </summary>
    Public myTasks, myActualTasks, myRemindedTasks As List(Of task)
    Public myGroups As List(Of group)
    Public myTypes As List(Of type)
    Public myStaff As List(Of employee)
    Public myStaffReward As List(Of employeeReward)
    Public myStores As List(Of store)
    Public myRSSs As List(Of rss_)
    Public myRSSContent As List(Of rsscontent)
    Public myContacts As List(Of contact)
    Public myGoods As List(Of good)
    Public mySells As List(Of sell)
    Public myServiceTypes As List(Of servicetype)
    Public myServices As List(Of service)
    Public myServiceSells As List(Of serviceSell)
    Public myDiscounts As List(Of discounts)

    ''' <summary>
    ''' Both start at Date.MinValue until assigned.
    ''' </summary>
    Public rangeStart As Date
    Public rangeEnd As Date

    ''' <summary>
    ''' The four Integer fields start at 0 and the four Boolean fields start at False until
    ''' assigned.
    ''' </summary>
    Public FirstRemind, SecondRemind, ThirdRemind, FourthRemind As Integer
    Public FirstOn, SecondOn, ThirdOn, FourthOn As Boolean

End Module
