' A stand-in for the label printer's print engine (the host program that prints the label
' formats), written for this project: the real software can't be had here. A label format is
' known by its file name (the .btw file need not exist); its named fields hold the values the
' program sets. Print writes the format's name, the job's name, the printer, the copies and the
' named fields as text to a new file in the folder named by the "Label Output Directory"
' appSetting, so the printed labels can be seen. Nothing else of the engine is rebuilt.

''' <summary>The outcome of a print job.</summary>
Public Enum Result
    Success
    Timeout
    Failure
End Enum

''' <summary>The print engine: label formats open only while it runs.</summary>
Public Class Engine
    Friend Running As Boolean
    Public ReadOnly Property Documents As New Documents(Me)

    Public Sub Start()
        Running = True
    End Sub

    Public Sub [Stop]()
        Running = False
    End Sub
End Class

''' <summary>Opens label formats on its engine.</summary>
Public Class Documents
    Private ReadOnly _engine As Engine

    Friend Sub New(engine As Engine)
        _engine = engine
    End Sub

    Public Function Open(fileName As String) As LabelFormatDocument
        If Not _engine.Running Then Throw New InvalidOperationException("The print engine is not started.")
        Return New LabelFormatDocument(_engine, fileName)
    End Function
End Class

Public Class PrintSetup
    Public Property PrinterName As String = ""
    Public Property IdenticalCopiesOfLabel As Integer = 1
End Class

Public Class SubString
    Friend ReadOnly Name As String
    Public Property Value As String = ""

    Friend Sub New(name As String)
        Me.Name = name
    End Sub
End Class

''' <summary>The format's named fields, in the order the program first names them.</summary>
Public Class SubStrings
    Friend ReadOnly List As New List(Of SubString)

    Default Public ReadOnly Property Item(name As String) As SubString
        Get
            Dim field = List.Find(Function(s) s.Name = name)
            If field Is Nothing Then
                field = New SubString(name)
                List.Add(field)
            End If
            Return field
        End Get
    End Property
End Class

Public Class LabelFormatDocument
    Private Shared _jobs As Integer
    Private ReadOnly _engine As Engine
    Private ReadOnly _fileName As String
    Public ReadOnly Property PrintSetup As New PrintSetup
    Public ReadOnly Property SubStrings As New SubStrings

    Friend Sub New(engine As Engine, fileName As String)
        _engine = engine
        _fileName = fileName
    End Sub

    ''' <summary>Prints one label record with the fields as they stand, and waits for the job.</summary>
    Public Function Print(printJobName As String, waitForCompletionTimeout As Integer) As Result
        If Not _engine.Running Then Return Result.Failure
        Dim name = _fileName.Substring(_fileName.LastIndexOfAny({"/"c, "\"c}) + 1)
        Try
            Dim folder = System.Configuration.ConfigurationManager.AppSettings("Label Output Directory")
            Directory.CreateDirectory(folder)
            _jobs += 1
            Dim file = Path.Combine(folder, Path.GetFileNameWithoutExtension(name) & "_" & DateTime.Now.ToString("yyyyMMdd_HHmmss_fffffff") & "_" & _jobs & ".txt")
            Using w As New StreamWriter(file)
                w.WriteLine("Format: " & name)
                w.WriteLine("Job: " & printJobName)
                w.WriteLine("Printer: " & PrintSetup.PrinterName)
                w.WriteLine("Copies: " & PrintSetup.IdenticalCopiesOfLabel)
                For Each field In SubStrings.List
                    w.WriteLine(field.Name & ": " & field.Value)
                Next
            End Using
            Return Result.Success
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException OrElse TypeOf ex Is ArgumentException
            Return Result.Failure
        End Try
    End Function
End Class
