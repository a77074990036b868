' Stand-in for DevExpress.XtraBars.Alerter (DevExpress WinForms alert windows) and
' DevExpress.XtraSplashScreen (splash screen manager): small non-modal System.Windows.Forms forms.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Alerter

    ''' <summary>Show pops a small window at the bottom right of the screen that closes itself after 7 seconds.
    ''' The window does not belong to the component: disposing the component leaves it open.</summary>
    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class AlertControl
        Inherits Component

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub Show(owner As Form, caption As String, text As String, hotTrackedText As String)
            Dim f As New Form With {.Text = caption, .Name = "AlertForm", .FormBorderStyle = FormBorderStyle.FixedToolWindow, .ShowInTaskbar = False,
                .StartPosition = FormStartPosition.Manual, .Size = New Size(320, 120), .TopMost = True}
            Dim lblCaption As New Label With {.Text = caption, .Font = New Font(f.Font, FontStyle.Bold), .Bounds = New Rectangle(8, 6, 296, 18)}
            Dim lblText As New Label With {.Text = text, .Bounds = New Rectangle(8, 26, 296, 36)}
            f.Controls.Add(lblCaption)
            f.Controls.Add(lblText)
            If Not String.IsNullOrEmpty(hotTrackedText) Then
                Dim lnk As New LinkLabel With {.Text = hotTrackedText, .Bounds = New Rectangle(8, 64, 296, 18)}
                AddHandler lnk.LinkClicked, Sub(s, e) f.Close()
                f.Controls.Add(lnk)
            End If
            Dim area As Rectangle = If(owner IsNot Nothing AndAlso owner.IsHandleCreated, Screen.FromControl(owner), Screen.PrimaryScreen).WorkingArea
            f.Location = New Point(area.Right - f.Width - 8, area.Bottom - f.Height - 8)
            Dim t As New Timer With {.Interval = 7000}
            AddHandler t.Tick, Sub(s, e)
                                   t.Stop()
                                   f.Close()
                               End Sub
            AddHandler f.FormClosed, Sub(s, e)
                                         t.Dispose()
                                         f.Dispose()
                                     End Sub
            f.Show()
            t.Start()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraSplashScreen

    ''' <summary>Base of a splash form: borderless, centred, not in the taskbar.</summary>
    Public Class SplashScreen
        Inherits DevExpress.XtraEditors.XtraForm
        Public Sub New()
            FormBorderStyle = FormBorderStyle.None
            StartPosition = FormStartPosition.CenterScreen
            ShowInTaskbar = False
        End Sub
    End Class

    ''' <summary>Created at the start of a form's InitializeComponent: shows the named splash form at once
    ''' and closes it when that form has been shown (or is disposed).</summary>
    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class SplashScreenManager
        Inherits Component
        Private mSplash As Form

        Public Sub New(parentForm As Form, splashFormType As Type, useFadeIn As Boolean, useFadeOut As Boolean)
            mSplash = CType(Activator.CreateInstance(splashFormType), Form)
            mSplash.Show()
            mSplash.Refresh()
            If parentForm IsNot Nothing Then
                AddHandler parentForm.Shown, Sub(s, e) CloseSplash()
                AddHandler parentForm.Disposed, Sub(s, e) CloseSplash()
            End If
        End Sub

        Private Sub CloseSplash()
            If mSplash Is Nothing Then Return
            mSplash.Close()
            mSplash.Dispose()
            mSplash = Nothing
        End Sub
    End Class

End Namespace
