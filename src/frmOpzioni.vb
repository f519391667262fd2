' Options dialog that loads four saved preferences into its editors when it opens and writes three
' of them, plus the skin, back to My.Settings when OK or Apply is pressed. The skin combo lists a
' fixed subset of the installed skins, each shown with a small preview bitmap drawn by painting a
' button in that skin. Saving also refreshes the ribbon caption and reapplies the skin only when
' the choice has changed. The page-setup buttons share one handler that maps the clicked button to
' a document type and opens a modal page-setup dialog for it.
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls

Public Class frmOpzioni

#Region " f(x) Form "
    ''' <summary>
    ''' The combo is filled before its EditValue is set, so the saved skin name can match an
    ''' existing item.
    ''' </summary>
    Private Sub frmOpzioni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'Carica collezione skin (inserisce anche l'immagine)
        InitComboSkin()

        dxApriUltimoFileUsato.EditValue = My.Settings.PREF_ApriUltimoFileUsato
        dxMostraPercorsoIntero.EditValue = My.Settings.PREF_MostraPercorsoIntero
        dxImageComboSkin.EditValue = My.Settings.PREF_SkinName
        dxSettimanaAutoSave.EditValue = My.Settings.PREF_Settimanali_AutoSave
    End Sub

    Private Sub InitComboSkin()
        ' The image index stored in each combo item refers to this collection.
        dxImageComboSkin.Properties.SmallImages = ImageCollection1

        'Carica skin
        Dim btn As New SimpleButton
        ' i counts only accepted skins, so each item's image index points at the bitmap added just
        ' before it, as long as the collection held no images beforehand.
        Dim i As Integer = 0
        Dim imgSkin As Bitmap
        For Each sk As DevExpress.Skins.SkinContainer In DevExpress.Skins.SkinManager.Default.Skins
            ' The comparison is done in upper case, so differences in letter case in skin names do
            ' not matter.
            Dim up = UCase(sk.SkinName)
            If up = "CARAMEL" _
            OrElse up = "MONEY TWINS" _
            OrElse up = "LILIAN" _
            OrElse up = "OFFICE 2007 BLUE" _
            OrElse up = "OFFICE 2007 BLACK" _
            OrElse up = "OFFICE 2007 SILVER" _
            OrElse up = "MCSKIN" Then
                ' One button is reused for every preview, and switching its skin makes its
                ' painters draw in that style.
                btn.LookAndFeel.SetSkinStyle(sk.SkinName)

                ' With 32 by 17 and an indent of 2, the inner button is drawn at (2,2) with a size
                ' of 28 by 13.
                imgSkin = GetSkinImage(btn, 32, 17, 2)
                ImageCollection1.AddImage(imgSkin)

                Dim item As DevExpress.XtraEditors.Controls.ImageComboBoxItem _
                        = New DevExpress.XtraEditors.Controls.ImageComboBoxItem(sk.SkinName, sk.SkinName, i)
                Me.dxImageComboSkin.Properties.Items.Add(item)
                i += 1
            End If
        Next
    End Sub
    Private Function GetSkinImage(ByVal button As SimpleButton, ByVal width As Integer, ByVal height As Integer, ByVal indent As Integer) As System.Drawing.Bitmap
        Dim img As Bitmap = New Bitmap(width, height)
        ' GraphicsCache wraps the bitmap's Graphics so the skin painters can draw into it, and
        ' both are disposed before the bitmap is returned.
        Using gr = Graphics.FromImage(img), cache As New GraphicsCache(gr)
            Dim til As New StyleObjectInfoArgs(cache)
            til.Bounds = New Rectangle(0, 0, width, height)
            ' Background and border cover the whole bitmap first, then the button is painted over
            ' the inset area, leaving a frame indent pixels wide.
            button.LookAndFeel.Painter.GroupPanel.DrawObject(til)
            button.LookAndFeel.Painter.Border.DrawObject(til)

            til.Bounds = New Rectangle(indent, indent, width - indent * 2, height - indent * 2)
            button.LookAndFeel.Painter.Button.DrawObject(til)
        End Using
        Return img
    End Function

#End Region

#Region " Eventi "
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' OK closes the form only when Salva returns True, while Apply saves and leaves the dialog
        ' open.
        If Salva() Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cmdApplica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApplica.Click
        Salva()
    End Sub

    Private Function Salva() As Boolean
        My.Settings.PREF_ApriUltimoFileUsato = dxApriUltimoFileUsato.EditValue
        My.Settings.PREF_MostraPercorsoIntero = dxMostraPercorsoIntero.EditValue
        My.Settings.PREF_Settimanali_AutoSave = dxSettimanaAutoSave.EditValue

        ' A DataSource of C:\x\dati.mdb gives the caption [C:\x\dati.mdb] when the full path is
        ' shown, or [dati] otherwise.
        If My.Settings.PREF_MostraPercorsoIntero Then
            FM.RibbonControl1.ApplicationCaption = "[" & CN.DataSource & "]"
        Else
            FM.RibbonControl1.ApplicationCaption = "[" & IO.Path.GetFileNameWithoutExtension(CN.DataSource) & "]"
        End If

        ' The skin is reapplied and the splitters recoloured only when the selection differs from
        ' the stored name.
        If My.Settings.PREF_SkinName <> dxImageComboSkin.EditValue.ToString Then
            My.Settings.PREF_SkinName = dxImageComboSkin.EditValue.ToString
            FM.DefaultLookAndFeel1.LookAndFeel.SetSkinStyle(dxImageComboSkin.EditValue.ToString)
            FM.ColoraSplitters()
        End If

        Return True

    End Function

    Private Sub cmdImpostaPagina_Click(ByVal sender As Object, ByVal e As EventArgs) _
                            Handles cmdImpostaPaginaTOP.Click, _
                                    cmdImpostaPaginaSTA.Click, _
                                    cmdImpostaPaginaCON.Click, _
                                    cmdImpostaPaginaCAL.Click, _
                                    cmdImpostaPaginaGRA.Click

        Dim TipoDoc As Enumeratori.enDOC
        ' Select Case True runs the first case whose identity test holds, and an unrecognised
        ' sender leaves without opening any dialog.
        Select Case True
            Case sender Is cmdImpostaPaginaCAL
                TipoDoc = Enumeratori.enDOC.Calendario
            Case sender Is cmdImpostaPaginaCON
                TipoDoc = Enumeratori.enDOC.Consultazione
            Case (sender Is cmdImpostaPaginaGRA)
                TipoDoc = Enumeratori.enDOC.Grafico
            Case sender Is cmdImpostaPaginaSTA
                TipoDoc = Enumeratori.enDOC.Statistica
            Case sender Is cmdImpostaPaginaTOP
                TipoDoc = Enumeratori.enDOC.TopValues
            Case Else
                Exit Sub
        End Select

        ' Using disposes the page-setup form once its modal display ends.
        Using f As New frmImpostaPagina(TipoDoc)
            f.ShowDialog()
        End Using
    End Sub

    Private Sub cmdAiuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAiuto.Click
        Aiuto(Me, "100010")
    End Sub

#End Region

End Class
