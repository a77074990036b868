''' <summary>Opens the module's main form the way the program does: MainStartup with the launch argument, then the form.</summary>
Public Module App
    Public Function OpenMain() As frmMainPurchase
        MainStartup()
        Dim frm = ElleRia.My.MyProject.Forms.frmMainPurchase
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>Selects the document with that PONum in the main list, as a click on its row does.</summary>
    Public Function SelectPO(frm As frmMainPurchase, poNum As String) As DataRowView
        frm.bsPurchase.Position = frm.bsPurchase.Find("PONum", poNum)
        Application.DoEvents()
        Return CType(frm.bsPurchase.Current, DataRowView)
    End Function
End Module
