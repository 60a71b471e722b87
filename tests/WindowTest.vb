''' <summary>
''' Base of the tests that open the program's windows: keeps My.Settings as found and closes
''' every window afterwards.
''' </summary>
Public MustInherit Class WindowTest

    Private z, d As Double

    <SetUp> Public Sub KeepSettings()
        z = App.MySettings.Default.z
        d = App.MySettings.Default.d
    End Sub

    <TearDown> Public Sub CloseWindows()
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
            If f.MdiParent Is Nothing Then f.Close()
        Next
        Pump()
        App.MySettings.Default.z = z
        App.MySettings.Default.d = d
    End Sub

    ''' <summary>
    ''' The main window as the program starts it: My.Forms' default instance.
    ''' </summary>
    Protected Function StartMain(ByVal z As Double, ByVal d As Double) As frmMain
        App.MySettings.Default.z = z
        App.MySettings.Default.d = d
        Dim main As frmMain = App.MyProject.Forms.frmMain
        main.Show()
        Pump()
        Return main
    End Function

    Protected Function Child(Of T As Form)(ByVal main As frmMain) As T
        Return main.MdiChildren.OfType(Of T)().Single()
    End Function

End Class
