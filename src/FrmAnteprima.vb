' A print-preview form that shows a PrintingSystem supplied by the caller, opens with FM's size
' and position, and hides FM while it is open. On load it removes several ribbon commands and
' hooks the page-settings-changed event, which only raises a flag. When the form closes with that
' flag set, it asks whether to save margins and orientation. If the user agrees, these go into the
' pair of My.Settings entries chosen by TipoDoc. Unless the close is cancelled, FM takes back this
' form's bounds and is shown again.
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraPrinting
Public Class frmAnteprima

    ''' <summary>
    ''' Picks both the name shown in the save prompt and which settings pair is written; a value
    ''' outside the five handled cases adds no name and saves nothing.
    ''' </summary>
    Private TipoDoc As Enumeratori.enDOC
    ''' <summary>
    ''' Set by PS_PageSettingsChanged and never cleared, so after any page change every close
    ''' attempt asks again.
    ''' </summary>
    Private psModificato As Boolean = False

    Public Sub New(ByVal ps As PrintingSystem, ByVal TipoDoc As Enumeratori.enDOC)
        InitializeComponent()
        Me.PrintControl1.PrintingSystem = ps
        Me.TipoDoc = TipoDoc
    End Sub

    Private Sub Anteprima_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim bi As RibbonBarItems

        ' Copying FM's bounds makes the preview appear in FM's place; FormClosing copies them back
        ' the other way.
        Me.Size = FM.Size
        Me.Location = FM.Location
        Me.PrintControl1.ShowPageMargins = False
        Me.PrintControl1.IsMetric = isMetric()
        ' The handler is attached here, after the constructor assigned the print system, so only
        ' changes made after load count as modifications.
        AddHandler Me.PrintControl1.PrintingSystem.PageSettingsChanged, AddressOf PS_PageSettingsChanged

        bi = Me.RibbonControl1.Items

        ' These commands come out of the ribbon's item collection, so they are not offered in this
        ' preview.
        bi.Remove(Me.cmdOpen)
        bi.Remove(Me.cmdSave)
        bi.Remove(Me.cmdOptions)
        bi.Remove(Me.cmdFind)
        bi.Remove(Me.cmdHeaderFooter)
        bi.Remove(Me.cmdScale)
        bi.Remove(Me.cmdBookmarks)
        bi.Remove(Me.cmdPageColor)
        bi.Remove(Me.cmdWatermark)

        bi = Nothing

        Me.PrintPreviewRibbonPageGroupDocument.Visible = False
        Me.PrintPreviewRibbonPageGroupPageBackground.Visible = False

        ImpostaExportOptions(Me.PrintControl1.PrintingSystem.ExportOptions)

    End Sub

    Private Sub frmAnteprima_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' FM is hidden only once the preview has been shown, rather than during Load.
        FM.Hide()
    End Sub

    Private Sub frmAnteprima_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim sb As System.Text.StringBuilder
        Dim ps As PrintingSystem

        If psModificato Then
            sb = New System.Text.StringBuilder
            sb.Append("Page settings for the")
            Select Case Me.TipoDoc
                Case Enumeratori.enDOC.Calendario
                    sb.Append(" " & My.Resources.s_CALENDARIO)
                Case Enumeratori.enDOC.Consultazione
                    sb.Append(" " & My.Resources.s_CONSULTAZIONE)
                Case Enumeratori.enDOC.Grafico
                    sb.Append(" " & My.Resources.s_GRAFICO)
                Case Enumeratori.enDOC.Statistica
                    sb.Append(" " & My.Resources.s_STATISTICA)
                Case Enumeratori.enDOC.TopValues
                    sb.Append(" " & My.Resources.s_TOPVALUES)
            End Select
            sb.Append(" view have been modified.")
            sb.Append(" Do you want to save them?")
            ' With Cancel, e.Cancel keeps the form open and the Return skips restoring FM, so FM
            ' stays hidden; with No, closing goes on without saving.
            Select Case DevExpress.XtraEditors.XtraMessageBox.Show(sb.ToString, "Calsano", MessageBoxButtons.YesNoCancel)
                Case Windows.Forms.DialogResult.Yes
                    ps = Me.PrintControl1.PrintingSystem
                    Select Case Me.TipoDoc
                        Case Enumeratori.enDOC.Calendario
                            ' For example, TipoDoc Grafico writes only GRA_Margins and
                            ' GRA_Landscape, leaving the other four pairs untouched.
                            My.Settings.CAL_Margins = ps.PageSettings.Margins
                            My.Settings.CAL_Landscape = ps.PageSettings.Landscape
                        Case Enumeratori.enDOC.Consultazione
                            My.Settings.CON_Margins = ps.PageSettings.Margins
                            My.Settings.CON_Landscape = ps.PageSettings.Landscape
                        Case Enumeratori.enDOC.Grafico
                            My.Settings.GRA_Margins = ps.PageSettings.Margins
                            My.Settings.GRA_Landscape = ps.PageSettings.Landscape
                        Case Enumeratori.enDOC.Statistica
                            My.Settings.STA_Margins = ps.PageSettings.Margins
                            My.Settings.STA_Landscape = ps.PageSettings.Landscape
                        Case Enumeratori.enDOC.TopValues
                            My.Settings.TOP_Margins = ps.PageSettings.Margins
                            My.Settings.TOP_Landscape = ps.PageSettings.Landscape
                    End Select
                Case Windows.Forms.DialogResult.No
                Case Windows.Forms.DialogResult.Cancel
                    e.Cancel = True
                    Return
            End Select
        End If
        ' FM is restored on every close that is not cancelled, whether or not anything was saved.
        FM.Location = Me.Location
        FM.Size = Me.Size
        FM.Show()
        FM.Refresh()
    End Sub

    Private Sub PS_PageSettingsChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Only the fact of a change is recorded; the values are read from PageSettings when the
        ' form closes.
        psModificato = True
    End Sub

End Class
