' On load, clears the message label, enables horizontal scrolling on Panel1, then fills sections,
' form and materials for gJobSectionID before the pricing grids.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors


Partial Public Class frmQuotes
    Inherits System.Windows.Forms.Form

    Private Sub frmQuotes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lblMsg.Text = ""

        Panel1.HorizontalScroll.Enabled = True
        Panel1.HorizontalScroll.Visible = True

        PopulatecmbSections()

        ' gJobSectionID must already hold the wanted section, since this and the next call both
        ' read it.
        PopulateForm(gJobSectionID)

        PopulatedgMaterials(gJobSectionID)

        CopyTemplateToQuotes()

        'pricing
        PopulateDG(dg.DeMobilisation)
        ' Each dg value gets its own PopulateDG call.
        PopulateDG(dg.ShopFabrication)
        PopulateDG(dg.Site)
        PopulateDG(dg.Mobilisation)
        PopulateDG(dg.Supply)
        PopulateDG(dg.Welder)
        PopulateDG(dg.Administrator)

    End Sub

End Class
