' Stand-in for DevExpress: DevExpress.XtraSplashScreen (the default wait form) and DevExpress.XtraLayout.LayoutControlItem.
Namespace DevExpress.XtraSplashScreen
    ''' <summary>Shows and closes a small modeless "please wait" form.</summary>
    Public Class SplashScreenManager
        Private Shared _waitForm As Form
        Public Shared Sub ShowDefaultWaitForm(caption As String, description As String)
            CloseDefaultWaitForm()
            ' In this stub the wait form is created and shown on the calling thread, whereas
            ' DevExpress shows its wait form on a separate thread.
            Dim f As New Form With {.FormBorderStyle = FormBorderStyle.FixedSingle, .ControlBox = False, .ShowInTaskbar = False, .TopMost = True,
                                    .StartPosition = FormStartPosition.CenterScreen, .Size = New Size(260, 90), .Text = ""}
            f.Controls.Add(New Label With {.Text = description, .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter})
            f.Controls.Add(New Label With {.Text = caption, .Dock = DockStyle.Top, .Height = 26, .TextAlign = ContentAlignment.MiddleCenter,
                                           .Font = New Font(SystemFonts.DefaultFont, FontStyle.Bold)})
            _waitForm = f
            f.Show()
            f.Refresh()
        End Sub
        ''' <summary>Closes the wait form; nothing happens when none is shown.</summary>
        Public Shared Sub CloseDefaultWaitForm()
            If _waitForm Is Nothing Then Return
            Dim f = _waitForm
            _waitForm = Nothing
            f.Close()
            f.Dispose()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraLayout
    Public Class LayoutControlItem
        Inherits System.ComponentModel.Component
    End Class
End Namespace
