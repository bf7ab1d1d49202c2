''' <summary>
''' Модуль "Аукционы": список тендеров. Открывается из frmMain и frmMainAdmin (Dispose, Show);
''' lstTenders и lblTenderCounter заполняет GetTenders (PublicVariables.vb).
''' </summary>
Public Class frmMainAuctions

End Class
