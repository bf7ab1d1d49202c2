' Заглушка (stand-in) стороннего генератора отчетов FastReport: этот продукт не отдает
' ни один реестр пакетов. Здесь только те члены, которые вызывает EasySell
' (ReportProcedures.vb, frmEditReports.vb, frmReportWizard.vb). Построение, просмотр,
' печать и дизайнер отчета будут дописаны позже.

Namespace Global.FastReport

    ''' <summary>
    ''' Настройки печати отчета.
    ''' </summary>
    Public Class PrintSettings
        ''' <summary>
        ''' True - перед печатью показывать диалог выбора принтера.
        ''' </summary>
        Public Property ShowDialog As Boolean = True
    End Class

    ''' <summary>
    ''' Отчет: шаблон .frx, зарегистрированные данные и параметры.
    ''' </summary>
    Public Class Report
        Implements IDisposable

        Private mFileName As String = ""
        Private mDataSet As DataSet
        Private mParameters As New Dictionary(Of String, Object)
        Private mPrintSettings As New PrintSettings

        ''' <summary>
        ''' Путь к загруженному шаблону отчета.
        ''' </summary>
        Public ReadOnly Property FileName As String
            Get
                Return mFileName
            End Get
        End Property

        Public ReadOnly Property PrintSettings As PrintSettings
            Get
                Return mPrintSettings
            End Get
        End Property

        ''' <summary>
        ''' Загружает шаблон отчета из файла.
        ''' </summary>
        Public Sub Load(ByVal fileName As String)
            If Not IO.File.Exists(fileName) Then Throw New IO.FileNotFoundException("Файл отчета отсутствует!", fileName)
            mFileName = fileName
        End Sub

        ''' <summary>
        ''' Регистрирует таблицы набора данных для отчета.
        ''' </summary>
        Public Sub RegisterData(ByVal data As DataSet)
            mDataSet = data
        End Sub

        ''' <summary>
        ''' Задает значение параметра отчета (имя может быть составным: "Address.Address_City").
        ''' </summary>
        Public Sub SetParameterValue(ByVal name As String, ByVal value As Object)
            mParameters(name) = value
        End Sub

        ''' <summary>
        ''' Строит отчет. Пока не реализовано.
        ''' </summary>
        Public Function Prepare() As Boolean
            Throw New NotImplementedException("Построение отчета пока не реализовано.")
        End Function

        ''' <summary>
        ''' Печатает построенный отчет. Пока не реализовано.
        ''' </summary>
        Public Sub PrintPrepared()
            Throw New NotImplementedException("Печать отчета пока не реализована.")
        End Sub

        ''' <summary>
        ''' Показывает построенный отчет (модально). Пока не реализовано.
        ''' </summary>
        Public Sub Show()
            Throw New NotImplementedException("Просмотр отчета пока не реализован.")
        End Sub

        ''' <summary>
        ''' Открывает дизайнер отчета (modal = True - модально). Пока не реализовано.
        ''' </summary>
        Public Sub Design(ByVal modal As Boolean)
            Throw New NotImplementedException("Дизайнер отчетов пока не реализован.")
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            mDataSet = Nothing
            mParameters.Clear()
        End Sub

    End Class

End Namespace
