Imports System.ServiceModel
Imports System.ServiceModel.Channels

Module Security
    ''' <summary>
    ''' Binds the installation to one network adapter and returns a scrambled form of that adapter's
    ''' Id. The value used is NetworkInterface.Id, not a hardware address. The first run stores an
    ''' Id in the file sellsid, and later runs accept only an adapter whose Id equals the stored
    ''' one.
    ''' </summary>
    Function GetMACAddress() As String
        Dim gost_nomer As String = String.Empty
        Dim SellsLic As String = ""
        If My.Computer.FileSystem.FileExists(appPath & "\sellsid") Then
            SellsLic = System.IO.File.ReadAllText(appPath & "\sellsid")
        End If
        Dim LicIsOpensed As Boolean = False
        ' Adapters are checked in the order GetAllNetworkInterfaces returns them, so the first run
        ' stores the first adapter whose Id is not blank.
        For Each NetADapter As System.Net.NetworkInformation.NetworkInterface In System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces
            gost_nomer = NetADapter.Id.ToString()
            If SellsLic = "" Then
                If Trim(gost_nomer) <> "" Then
                    SellsLic = gost_nomer
                    System.IO.File.WriteAllText(appPath & "\sellsid", SellsLic)
                    LicIsOpensed = True
                    Exit For
                End If
            Else
                If Trim(gost_nomer) <> "" And SellsLic = gost_nomer Then
                    LicIsOpensed = True
                    Exit For
                End If
            End If

        Next
        ' If no adapter matches, the file is deleted so the next launch can store a new Id, and
        ' End closes the application at once.
        If LicIsOpensed = False Then
            If My.Computer.FileSystem.FileExists(appPath & "\sellsid") Then
                My.Computer.FileSystem.DeleteFile(appPath & "\sellsid")

                
            End If
            MsgBox("Приложению не удалось сгенерировать лицензию. Пожалуйста, обратитесь в службу поддержки.", vbExclamation)
            End
        End If
        ' gost_nomer still holds the accepted Id, because the loop left right after assigning it.
        Dim strk As String = ""
        Dim i As Integer
        gost_nomer = gost_nomer.Replace(":", "")
        gost_nomer = gost_nomer.Replace("{", "")
        gost_nomer = gost_nomer.Replace("}", "")
        gost_nomer = gost_nomer.Replace("-", "")

        ' Odd i takes the character at position Length minus i, and even i takes position i.
        ' Example: "ABCD" gives C, B, A, so "CBA". The output is one character shorter than the
        ' input, and an empty Id yields "".
        For i = 1 To gost_nomer.Length - 1

            If i / 2 = Int(i / 2) Then
                strk = strk & Mid(gost_nomer, i, 1)
            Else
                strk = strk & Mid(gost_nomer, gost_nomer.Length - i, 1)
            End If

        Next

        Return strk
    End Function

    ''' <summary>
    ''' Returns 0 when CodeLic equals the key built from the adapter Id, the fixed key string and
    ''' the licence e-mail. Any mismatch or exception returns 1.
    ''' </summary>
    Public Function isLicensed(ByVal CodeLic As String) As Integer
        Try
            Dim KeyLic As String = "EASYSELL"
            Dim kode As String
            Dim modif As String
            Dim MAK As String = ""
            Dim i As Integer

            ' --- Get MAK --
            modif = ""
            ' Odd positions keep their character, and even positions become their decimal
            ' character code. Example: "AB" becomes "A66".
            For i = 1 To KeyLic.Length
                If i / 2 = Int(i / 2) Then
                    modif = modif & Asc(Mid(KeyLic, i, 1)).ToString
                Else
                    modif = modif & Mid(KeyLic, i, 1)
                End If
            Next
            kode = GetMACAddress() & "-" & modif
            kode = kode.Replace("-", "")
            MAK = ""
            Dim EmailLic = UCase(Varibles.EmailLic).Replace("@", "")
            EmailLic = EmailLic.Replace(".", "")
            For i = 1 To EmailLic.Length
                If i / 2 = Int(i / 2) Then
                    MAK = MAK & Asc(Mid(EmailLic, i, 1)).ToString
                Else
                    MAK = MAK & Mid(EmailLic, i, 1)
                End If
            Next
            kode = kode & MAK

            ' --- Создаем новую строку с ключом
            MAK = ""
            ' This applies the same scramble as GetMACAddress, so the final key drops one
            ' character of kode.
            For i = 1 To kode.Length - 1
                If i / 2 = Int(i / 2) Then
                    MAK = MAK & Mid(kode, i, 1)
                Else
                    MAK = MAK & Mid(kode, kode.Length - i, 1)
                End If
            Next
           
            If CodeLic = MAK Then

                Return 0

            End If

            Return 1

        Catch ex As Exception

            ' Errors such as an unreadable sellsid file end up here as unlicensed. The End inside
            ' GetMACAddress never reaches this Catch.
            Return 1

        End Try
    End Function

End Module
