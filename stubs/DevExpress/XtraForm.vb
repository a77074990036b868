' Stand-in for DevExpress.XtraEditors.XtraForm (DevExpress WinForms skinnable form): a plain
' System.Windows.Forms.Form that also runs the ItemShortcut of the ribbon items it hosts, and whose Hide ends
' a ShowDialog with DialogResult.Cancel as on .NET (Mono ends the loop but leaves the owner disabled).
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    Public Class XtraForm
        Inherits Form

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            Dim rc As DevExpress.XtraBars.Ribbon.RibbonControl = Nothing
            Dim rf As DevExpress.XtraBars.Ribbon.RibbonForm = TryCast(Me, DevExpress.XtraBars.Ribbon.RibbonForm)
            If rf IsNot Nothing Then rc = rf.Ribbon
            If rc Is Nothing Then rc = Controls.OfType(Of DevExpress.XtraBars.Ribbon.RibbonControl)().FirstOrDefault()
            If rc IsNot Nothing AndAlso rc.ProcessShortcut(keyData) Then Return True
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

        Protected Overrides Sub SetVisibleCore(value As Boolean)
            If Not value AndAlso Modal AndAlso Visible AndAlso DialogResult = DialogResult.None Then DialogResult = DialogResult.Cancel
            MyBase.SetVisibleCore(value)
        End Sub
    End Class

End Namespace
