Imports KommiCollo

''' <summary>frmMain's start: the lists it loads, and its menu.</summary>
Public Class MainFormTests
    Public Sub New()
        TestSettings.Use()
    End Sub

    <Fact>
    Public Sub Load_FillsTheClientCarrierAndTextKeyLists()
        Using f As New frmMain, dialogs As New DialogWatcher(DialogResult.OK)
            f.Show()
            Assert.Equal("", dialogs.AllText)
            ' Clients are listed HuP first, then GLS, with none preselected; the GLS and HuP tests
            ' rely on these indexes.
            Assert.Equal("HuP", DirectCast(f.cmbAuswMandant.Items(0), DataRowView)("KURZNAME"))
            Assert.Equal("GLS", DirectCast(f.cmbAuswMandant.Items(1), DataRowView)("KURZNAME"))
            Assert.Equal(-1, f.cmbAuswMandant.SelectedIndex)
            ' The carrier type list starts on Europalette, and its selected value is that row's
            ' GUID in TBKOMMCOLLI_LHM_TYP.
            Assert.Equal("Europalette", f.cmbLHM.Text)
            Assert.Equal(Db.Scalar("SELECT GUID FROM TBKOMMCOLLI_LHM_TYP WHERE LHM = 'Europalette'"), f.cmbLHM.SelectedValue)
            Assert.True(f.cmbTextschlüssel.Items.Count > 0)
            Assert.False(f.pnlError.Visible)
        End Using
    End Sub


    <Fact>
    Public Sub MenuItems_OpenTheirForms_AndBeendenCloses()
        Using f As New frmMain, dialogs As New DialogWatcher(DialogResult.OK)
            ' Forms are closed as they open and recorded in that order, so the three menu items
            ' must open these three forms in this order.
            dialogs.CloseForms.AddRange({"frmStammdatenverwaltung", "frmConnection", "frmAbschluss"})
            f.Show()
            f.MandanteneinstellungenToolStripMenuItem.PerformClick()
            f.GrundeinstellungenToolStripMenuItem.PerformClick()
            f.AbschlussPaketeToolStripMenuItem.PerformClick()
            Assert.Equal({"frmStammdatenverwaltung", "frmConnection", "frmAbschluss"}, dialogs.Closed.ToArray())
            ' Closing comes last, so the other menu items run while the form is still shown.
            f.BeendenToolStripMenuItem.PerformClick()
            Assert.False(f.Visible)
        End Using
    End Sub
End Class
