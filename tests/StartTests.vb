Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Starts the application through its generated Main. After 200 ms a timer reads the first open
''' form's title and closes that form, which lets Main return so the title can be checked.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartShowsWindowWithVersionInTitle()
        Dim title As String = Nothing
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   title = Application.OpenForms(0).Text
                                   Application.OpenForms(0).Close()
                               End Sub
        timer.Start()

        FileRenamer.My.MyApplication.Main(New String() {})

        Assert.Equal("File Renamer - Version 1.0.0.0 Copyright © 2026", title)
    End Sub

End Class
