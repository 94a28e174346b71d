Imports System.IO

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program in the test's own thread, as its start does, with lfa.ini in APPDATA's
''' logFileAnalyzer folder. Each test begins without that folder and ends with all windows closed.
''' </summary>
Public MustInherit Class ProgramTest
    Implements IDisposable

    Protected ReadOnly Folder As String = Path.Combine(Environment.GetEnvironmentVariable("APPDATA"), "logFileAnalyzer")
    Protected ReadOnly IniFile As String = Path.Combine(Folder, "lfa.ini")
    Protected ReadOnly Work As String = Path.Combine(Path.GetTempPath(), "lfa-tests")

    Protected Sub New()
        For Each d In {Folder, Work}
            If Directory.Exists(d) Then Directory.Delete(d, True)
        Next
        Directory.CreateDirectory(Work)
        ' Mono's file dialogs fall back to the desktop folder, which a new machine may lack.
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
    End Sub

    ''' <summary>The main window, shown as the start shows it; its Load opens the Filter window.</summary>
    Protected Function Start() As logFileAnalyzer.logFileAnalyzer
        Dim main = logFileAnalyzer.My.MyProject.Forms.logFileAnalyzer
        main.Show()
        Return main
    End Function

    Protected ReadOnly Property Filter As logFileAnalyzer.Filter
        Get
            Return logFileAnalyzer.logFileAnalyzer.Filter
        End Get
    End Property

    ''' <summary>Writes a file of the given lines and returns its path.</summary>
    Protected Function WriteFile(name As String, ParamArray lines As String()) As String
        Dim p = Path.Combine(Work, name)
        File.WriteAllLines(p, lines)
        Return p
    End Function

    ''' <summary>Writes lfa.ini, as a former run would have left it.</summary>
    Protected Sub WriteIni(ParamArray lines As String())
        Directory.CreateDirectory(Folder)
        File.WriteAllLines(IniFile, lines)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
    End Sub
End Class

''' <summary>
''' Answers the next modal file dialog as a user would: types a name into its file name box when
''' one is given, then presses its accept button. Disposing it stops waiting for the dialog.
''' </summary>
Public Class DialogAnswer
    Implements IDisposable

    Private WithEvents Clock As New Timer With {.Interval = 100}
    Private ReadOnly Name As String
    Public Property Answered As Boolean

    Public Sub New(Optional name As String = Nothing)
        Me.Name = name
        Clock.Start()
    End Sub

    Private Sub Answer(sender As Object, e As EventArgs) Handles Clock.Tick
        Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal AndAlso f.AcceptButton IsNot Nothing)
        If dialog Is Nothing Then Return
        Clock.Stop()
        Answered = True
        If Name IsNot Nothing Then
            dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = Name
        End If
        dialog.AcceptButton.PerformClick()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Clock.Dispose()
    End Sub
End Class
