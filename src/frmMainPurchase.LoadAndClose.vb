' Sets up the purchase form on load and disposes it on close. Loading applies the saved skin and
' refreshes the purchase data, then labels the user fields, restores saved grid layouts, fills the
' lookup combos and applies user rights. Skin and grid-layout flags are kept in settings under
' "Maintenance Coordinator".
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraLayout
Imports DevExpress.Skins
Imports DevExpress.Skins.XtraForm
Imports DevExpress.LookAndFeel
Imports DevExpress.UserSkins
Imports DevExpress.XtraBars.Helpers
Imports DevExpress.XtraEditors
Partial Public Class frmMainPurchase
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Private Sub frmMainPurchase_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the form's resources once it has closed.
        Dispose()
    End Sub
#Region "Startup"

    Private Sub ucPurchase_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        GetMCSet()

        BonusSkins.Register()
        Dim UL As UserLookAndFeel = DevExpress.LookAndFeel.UserLookAndFeel.Default
        ' Uses the stored skin name, or the default look-and-feel's string form if none is stored.
        DefaultLookAndFeel1.LookAndFeel.SkinName = GetSetting("Maintenance Coordinator", "LookandFeel", "Skin", UL.ToString)
        RibbonControl1.SelectedPage = rpageHome
        TabControl.SelectedTabPageIndex = 0


        RefreshData()
        bsPurchase.MoveFirst()


        Dim UserName1 As String = ""
        Dim UserName2 As String = ""
        Dim UserName3 As String = ""
        Dim UserName4 As String = ""


        GetUserFields(UserName1, UserName2, UserName3, UserName4)
        lblUser1.Text = UserName1
        lblUser2.Text = UserName2
        lblUser3.Text = UserName3
        lblUser4.Text = UserName4


        ' A missing flag reads as "RELOAD", so the layout is restored unless another value is
        ' stored; writing "RELOAD" back means any other value skips only one load.
        If GetSetting("Maintenance Coordinator", "Purchase", "MainGrid", "RELOAD") = "RELOAD" Then
            gridLookup.MainView.RestoreLayoutFromRegistry(regKey)
        End If
        SaveSetting("Maintenance Coordinator", "Purchase", "MainGrid", "RELOAD")

        If GetSetting("Maintenance Coordinator", "Purchase", "ItemsGrid", "RELOAD") = "RELOAD" Then
            gridPOItems.MainView.RestoreLayoutFromRegistry(regKeyItems)
        End If
        SaveSetting("Maintenance Coordinator", "Purchase", "ItemsGrid", "RELOAD")


        FillAccounts()

        FillPOQuick(cboProject, 5018, True)
        FillPOQuick(cboCostCenter, 5002, True)
        FillPOQuick(cboClassification, 5000, True)
        FillPOQuick(cboTerms, 5006, True)
        FillPOQuick(cboFOB, 5008, True)
        FillPOQuick(cboCarrier, 5004, True)
        FillPOQuick(cboUsedOn, 5024, True)
        FillPOQuick(cboDepartment, 5022, True)

        ApplyUserRights()
        Me.Activate()
        ' Moves back to the first purchase record after the combos and rights are set.
        bsPurchase.MoveFirst()
        Me.Cursor = Cursors.Default


    End Sub

#End Region

End Class
