Imports FastReport

Module ReportProcedures

    ''' <summary>
    ''' Loads a template from Reports under the program folder, binds dataSet and the named
    ''' parameters, then prints or previews. An empty reportName or a missing file returns without
    ''' printing.
    ''' </summary>
    Public Sub PrintReport(ByVal dataSet As DataSet,
                           ByVal paramsNames() As String,
                           ByVal paramsValues() As String,
                           ByVal preview As Boolean,
                           ByVal reportName As String)

        If reportName = "" Then Exit Sub

        Dim report As New FastReport.Report

        If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\Reports\" & reportName) Then
            report.Load(My.Application.Info.DirectoryPath & "\Reports\" & reportName)
        Else
            MsgBox("Файл отчета отсутствует!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        report.RegisterData(dataSet)

        ' paramsValues needs at least as many elements as paramsNames; a blank name skips its
        ' value, so names and values stay paired by index.
        For i As Integer = 0 To UBound(paramsNames)
            If Not String.IsNullOrWhiteSpace(paramsNames(i)) Then
                report.SetParameterValue(paramsNames(i), paramsValues(i))
            End If
        Next

        If Not preview Then
            ' Prints straight to the printer with no printer dialog.
            report.PrintSettings.ShowDialog = False
            Try

                report.Prepare()
                report.PrintPrepared()
                report.Dispose()
            Catch ex As Exception
                MsgBox("Не удалось распечатать квитанцию. Пожалуйста повторите попытку.", MsgBoxStyle.Exclamation)
                ' Disposed on both paths, so the report is released even when Prepare or
                ' PrintPrepared throws.
                report.Dispose()
            End Try
        Else
            Try
                report.Prepare()
                report.Show()
            Catch ex As Exception
                MsgBox("Не удалось распечатать квитанцию. Пожалуйста повторите попытку.", MsgBoxStyle.Exclamation)
                report.Dispose()
                Exit Sub
            End Try
            report.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Same as PrintReport but reads templates from MyReports. Errors from Prepare, PrintPrepared
    ''' or Show are not caught here and reach the caller.
    ''' </summary>
    Public Sub PrintMyReport(ByVal dataSet As DataSet,
                           ByVal paramsNames() As String,
                           ByVal paramsValues() As String,
                           ByVal preview As Boolean,
                           ByVal reportName As String)

        If reportName = "" Then Exit Sub

        Dim report As New FastReport.Report

        If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\MyReports\" & reportName) Then
            report.Load(My.Application.Info.DirectoryPath & "\MyReports\" & reportName)
        Else
            MsgBox("Файл отчета отсутствует!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        report.RegisterData(dataSet)

        For i As Integer = 0 To UBound(paramsNames)
            If Not String.IsNullOrWhiteSpace(paramsNames(i)) Then
                report.SetParameterValue(paramsNames(i), paramsValues(i))
            End If
        Next
        Try
            If Not preview Then
                report.PrintSettings.ShowDialog = False
                report.Prepare()
                report.PrintPrepared()
            Else
                report.Prepare()
                report.Show()
            End If
        Finally
            report.Dispose()
        End Try

    End Sub

End Module
