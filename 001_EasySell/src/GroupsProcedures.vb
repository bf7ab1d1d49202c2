''' <summary>
''' Maintains the Groups, ServiceTypes and Types name tables. Each adder inserts one name, doubling
''' any single quote so that Men's is sent as 'Men''s', and then redraws its form list. The Refresh
''' methods without List in their name clear the in-memory cache and send a SELECT. The List methods
''' only copy the current cache into the list view and stripe its rows.
''' </summary>
Module GroupsProcedures
    Public Sub AddGroupToDataBase(newGroup As Varibles.group)
        SendCommand("INSERT INTO Groups VALUES ('" & Replace(newGroup.Name, "'", "''") & "');")
        ' RefreshGroupList redraws from myGroups, and this method does not itself add the new name
        ' to that cache.
        RefreshGroupList()
    End Sub
    Public Sub AddServiceTypeToDataBase(newServiceType As Varibles.servicetype)
        SendCommand("INSERT INTO ServiceTypes VALUES ('" & Replace(newServiceType.Name, "'", "''") & "');")
        RefreshServiceTypesList()
    End Sub
    Public Sub AddTypeToDataBase(newType As Varibles.type)
        SendCommand("INSERT INTO Types VALUES ('" & Replace(newType.Name, "'", "''") & "');")
        RefreshTypeList()
    End Sub
    Public Sub RefreshGroups()
        myGroups.Clear()
        SendCommand("SELECT * FROM Groups;")
    End Sub
    Public Sub RefreshServiceTypes()
        myServiceTypes.Clear()
        SendCommand("SELECT * FROM ServiceTypes;")
    End Sub
    Public Sub RefreshTypes()
        myTypes.Clear()
        SendCommand("SELECT * FROM Types;")
    End Sub
    Public Sub RefreshGroupList()
        frmGroups.lstGroups.Items.Clear()
        ' A Nothing cache leaves the list empty and skips the coloring.
        If myGroups IsNot Nothing Then
            For i As Integer = 0 To myGroups.Count - 1
                frmGroups.lstGroups.Items.Add(myGroups(i).Name)
            Next
            Call ColorListviewItems(frmGroups.lstGroups)
        End If
    End Sub
    Public Sub RefreshServiceTypesList()
        frmServiceTypes.lstServiceTypes.Items.Clear()
        If myServiceTypes IsNot Nothing Then
            For i As Integer = 0 To myServiceTypes.Count - 1
                frmServiceTypes.lstServiceTypes.Items.Add(myServiceTypes(i).Name)
            Next
            Call ColorListviewItems(frmServiceTypes.lstServiceTypes)
        End If
    End Sub
    Public Sub RefreshTypeList()
        ' The Types form uses a list view named lstGroups.
        frmTypes.lstGroups.Items.Clear()
        If myTypes IsNot Nothing Then
            For i As Integer = 0 To myTypes.Count - 1
                frmTypes.lstGroups.Items.Add(myTypes(i).Name)
            Next
            Call ColorListviewItems(frmTypes.lstGroups)
        End If
    End Sub

End Module
