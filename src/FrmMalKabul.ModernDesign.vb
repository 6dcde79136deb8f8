' Restyles the form at runtime once it is shown. The Shown handler calls one entry routine, which
' defines a local colour palette and hands it to helpers for tab pages, group cards, layout
' controls, editors, buttons and grids. No icon comes from resources: each one is built as a small
' SVG document in memory from a kind keyword and a colour, then parsed into a DevExpress SvgImage.
' Editors and labels are found by walking the whole control tree recursively, while every other
' control is styled by direct reference. Captions and colours the designer set on the listed
' controls are replaced here, except the status buttons, which keep their own trimmed text.
Imports DevExpress.XtraTab
Imports DevExpress.XtraEditors
Imports ObredexComponents
Imports DevExpress.Utils.Svg
Imports DevExpress.XtraEditors.Repository
Imports System.IO
Imports System.Text

Partial Public Class FrmMalKabul
    Inherits XtraForm

    ''' <summary>
    ''' Applies the modern design when the form is shown.
    ''' </summary>
    Private Sub FrmMalKabul_ModernDesignShown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The WinForms Shown event fires on the first display of the form, so the styling runs
        ' after designer initialisation and overwrites designer appearance values rather than
        ' being overwritten by them.
        ApplyModernErpDesign()
    End Sub

    ''' <summary>
    ''' Central palette: the colours are locals here and are passed down as arguments, so a helper
    ''' only picks up a palette change if it is given the colour. Several helpers repeat the ink
    ''' value 32,40,48 as a literal, so those places need changing too.
    ''' </summary>
    Private Sub ApplyModernErpDesign()
        Dim appBack = Color.FromArgb(244, 247, 250)
        Dim surface = Color.White
        Dim ink = Color.FromArgb(32, 40, 48)
        Dim mutedInk = Color.FromArgb(86, 99, 113)
        ' Accent colour is used for every tab and card icon, the active tab header and the primary
        ' buttons; in ColorToSvg form it becomes #0078D4.
        Dim accent = Color.FromArgb(0, 120, 212)
        Dim success = Color.FromArgb(16, 124, 16)
        Dim warning = Color.FromArgb(245, 166, 35)
        Dim danger = Color.FromArgb(196, 43, 28)

        Me.Text = "Mal Kabul Operasyonu"
        Me.BackColor = appBack
        ' Minimum size stops the user from shrinking the window below 1180 by 720 pixels.
        Me.MinimumSize = New Size(1180, 720)

        XtraTabControl1.PaintStyleName = "Skin"
        XtraTabControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        XtraTabControl1.BorderStylePage = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Active and inactive headers get the same font and differ only in colour, so switching
        ' tabs does not change the header text width.
        XtraTabControl1.AppearancePage.Header.Font = New Font("Segoe UI Semibold", 10.5F, FontStyle.Bold)
        XtraTabControl1.AppearancePage.Header.ForeColor = mutedInk
        XtraTabControl1.AppearancePage.Header.Options.UseFont = True
        XtraTabControl1.AppearancePage.Header.Options.UseForeColor = True
        XtraTabControl1.AppearancePage.HeaderActive.Font = New Font("Segoe UI Semibold", 10.5F, FontStyle.Bold)
        XtraTabControl1.AppearancePage.HeaderActive.ForeColor = accent
        XtraTabControl1.AppearancePage.HeaderActive.Options.UseFont = True
        XtraTabControl1.AppearancePage.HeaderActive.Options.UseForeColor = True

        ' Tab icons are drawn in the accent colour, and each page client area is painted with the
        ' light application background.
        ApplyTabPageDesign(pageBekleyen, "Bekleyen Siparisler", ModernSvgIcon("list", accent), appBack)
        ApplyTabPageDesign(pageGiris, "Giris Kontrol", ModernSvgIcon("scan", accent), appBack)
        ApplyTabPageDesign(pageSertifika, "Sertifika", ModernSvgIcon("document", accent), appBack)
        ApplyTabPageDesign(pageTeslimAlinan, "Teslim Alinanlar", ModernSvgIcon("check", accent), appBack)

        ' Outer panels use the application background and the top panel uses the white surface
        ' colour, so the white cards stand out against a grey-blue backdrop.
        tblGirisAna.BackColor = appBack
        tblGirisAna.Padding = New Padding(14)
        tblGirisUst.BackColor = surface
        tblGirisUst.Padding = New Padding(14, 10, 14, 10)
        tblGirisAlt.BackColor = appBack
        tblGirisOrta.BackColor = appBack
        tblDurumButonlari.BackColor = appBack
        TableLayoutPanel1.BackColor = appBack

        ApplyCardDesign(GroupControl1, "Stok ve Siparis", ModernSvgIcon("box", accent))
        ApplyCardDesign(GroupControl3, "Aciklama / Not", ModernSvgIcon("note", accent))
        ApplyCardDesign(GroupControl4, "Gorsel Kalite Kontrol", ModernSvgIcon("shield", accent))
        ApplyCardDesign(grpBoyutsalKontrol, "Boyutsal Kontrol", ModernSvgIcon("measure", accent))
        ApplyCardDesign(grpSertifika, "Sertifika Kontrolu", ModernSvgIcon("document", accent))
        ' An empty caption hides the group caption and a Nothing icon clears the caption image,
        ' leaving a plain white bordered container.
        ApplyCardDesign(GroupControl2, "", Nothing)

        ApplyLayoutControlDesign(LayoutControl1, ink, surface)
        ApplyLayoutControlDesign(LayoutControl2, ink, surface)
        ApplyLayoutControlDesign(LayoutControl3, ink, surface)
        ' Runs over the whole form tree, including controls inside the layout controls styled just
        ' above. Only editors and labels are touched, so buttons keep the appearance set below.
        ApplyInputDesign(Me)

        ' The last argument marks primary actions, which get a 10.75 pt font instead of 9.75 pt.
        ApplyActionButton(SimpleButton7, "Kalemi Teslim Listesine Ekle", success, ModernSvgIcon("add", Color.White), True)
        ApplyActionButton(SimpleButton3, "Mal Kabulu Kaydet", accent, ModernSvgIcon("save", Color.White), True)
        ApplyActionButton(PrintButton, "Yazdir", Color.FromArgb(73, 80, 87), ModernSvgIcon("print", Color.White), False)
        ApplyActionButton(btnDisaVer, "Disa Ver", Color.FromArgb(73, 80, 87), ModernSvgIcon("export", Color.White), False)
        ApplyActionButton(SimpleButton2, "Etiket", Color.FromArgb(73, 80, 87), ModernSvgIcon("tag", Color.White), False)
        ApplyActionButton(SimpleButton1, "Kapat", danger, ModernSvgIcon("close", Color.White), False)
        ApplyActionButton(btnSertifikaDevam, "Devam / Siradaki Kalem", accent, ModernSvgIcon("arrow", Color.White), True)
        ' Status buttons keep their existing designer text and only receive a colour, an icon and
        ' the secondary-size font.
        ApplyStatusButton(SimpleButton4, success, ModernSvgIcon("check", Color.White))
        ApplyStatusButton(SimpleButton6, danger, ModernSvgIcon("close", Color.White))
        ApplyStatusButton(SimpleButton5, warning, ModernSvgIcon("alert", Color.White))

        ' These lines come after ApplyInputDesign, so the larger bold accent font replaces the
        ' generic 9.75 pt editor font that the recursive pass gave to this editor if it is part of
        ' the form tree.
        StatusEdit.Properties.Appearance.Font = New Font("Segoe UI Semibold", 12.0F, FontStyle.Bold)
        StatusEdit.Properties.Appearance.ForeColor = accent
        StatusEdit.Properties.Appearance.Options.UseFont = True
        StatusEdit.Properties.Appearance.Options.UseForeColor = True
        StatusEdit.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder

        GridControl1.Padding = New Padding(12)
        GridControl2.Padding = New Padding(12)
        GridControl1.BackColor = appBack
        GridControl2.BackColor = appBack
        ApplyModernGridDesign(GridViewBekleyenSiparis)
        ApplyModernGridDesign(GridViewTeslimAlinan)
    End Sub

    ''' <summary>
    ''' Clearing Image after setting SvgImage leaves the generated vector icon as the only image on
    ''' the page header.
    ''' </summary>
    Private Sub ApplyTabPageDesign(page As XtraTabPage, caption As String, icon As SvgImage, backColor As Color)
        page.Text = caption
        page.Appearance.PageClient.BackColor = backColor
        page.Appearance.PageClient.Options.UseBackColor = True
        page.ImageOptions.SvgImage = icon
        page.ImageOptions.Image = Nothing
    End Sub

    Private Sub ApplyCardDesign(card As GroupControl, caption As String, icon As SvgImage)
        ' A null, empty or whitespace caption hides the caption bar entirely; the text is still
        ' assigned so an existing caption does not linger.
        card.ShowCaption = Not String.IsNullOrWhiteSpace(caption)
        card.Text = caption
        card.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        card.Appearance.BackColor = Color.White
        card.Appearance.Options.UseBackColor = True
        card.AppearanceCaption.Font = New Font("Segoe UI Semibold", 10.5F, FontStyle.Bold)
        card.AppearanceCaption.ForeColor = Color.FromArgb(32, 40, 48)
        card.AppearanceCaption.Options.UseFont = True
        card.AppearanceCaption.Options.UseForeColor = True
        card.CaptionImageOptions.SvgImage = icon
        card.CaptionImageOptions.Image = Nothing
        card.Padding = New Padding(6)
    End Sub

    ''' <summary>
    ''' Sets the control background and the default caption appearance on the root group, and hides
    ''' the root group border so the layout blends into its parent card.
    ''' </summary>
    Private Sub ApplyLayoutControlDesign(layout As DevExpress.XtraLayout.LayoutControl, textColor As Color, backColor As Color)
        layout.BackColor = backColor
        layout.Appearance.Control.BackColor = backColor
        layout.Appearance.Control.Options.UseBackColor = True
        layout.Root.AppearanceItemCaption.Font = New Font("Segoe UI Semibold", 9.0F, FontStyle.Bold)
        layout.Root.AppearanceItemCaption.ForeColor = textColor
        layout.Root.AppearanceItemCaption.Options.UseFont = True
        layout.Root.AppearanceItemCaption.Options.UseForeColor = True
        layout.Root.GroupBordersVisible = False
    End Sub

    ''' <summary>
    ''' Zebra striping comes from enabling only the even-row appearance: odd rows fall back to the
    ''' white Row appearance and even rows get the 248,250,252 tint.
    ''' </summary>
    Private Sub ApplyModernGridDesign(view As DevExpress.XtraGrid.Views.Grid.GridView)
        Dim headerBack = Color.FromArgb(236, 241, 247)
        Dim rowAlt = Color.FromArgb(248, 250, 252)
        Dim focusBack = Color.FromArgb(227, 242, 253)

        view.Appearance.HeaderPanel.BackColor = headerBack
        view.Appearance.HeaderPanel.ForeColor = Color.FromArgb(32, 40, 48)
        view.Appearance.HeaderPanel.Font = New Font("Segoe UI Semibold", 9.25F, FontStyle.Bold)
        view.Appearance.HeaderPanel.Options.UseBackColor = True
        view.Appearance.HeaderPanel.Options.UseForeColor = True
        view.Appearance.HeaderPanel.Options.UseFont = True
        view.Appearance.Row.BackColor = Color.White
        view.Appearance.Row.Font = New Font("Segoe UI", 9.25F)
        view.Appearance.Row.Options.UseBackColor = True
        view.Appearance.Row.Options.UseFont = True
        view.Appearance.EvenRow.BackColor = rowAlt
        view.Appearance.EvenRow.Options.UseBackColor = True
        ' Focused and selected rows share the same light blue and dark ink, so a selected row
        ' looks the same as the focused one.
        view.Appearance.FocusedRow.BackColor = focusBack
        view.Appearance.FocusedRow.ForeColor = Color.FromArgb(32, 40, 48)
        view.Appearance.FocusedRow.Options.UseBackColor = True
        view.Appearance.FocusedRow.Options.UseForeColor = True
        view.Appearance.SelectedRow.BackColor = focusBack
        view.Appearance.SelectedRow.ForeColor = Color.FromArgb(32, 40, 48)
        view.Appearance.SelectedRow.Options.UseBackColor = True
        view.Appearance.SelectedRow.Options.UseForeColor = True
        view.ColumnPanelRowHeight = 34
        view.RowHeight = 36
        view.OptionsView.EnableAppearanceEvenRow = True
        view.OptionsView.EnableAppearanceOddRow = False
        view.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.False
        view.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.False
        ' With focused-cell appearance off, the focused cell is not highlighted apart from the
        ' rest of the focused row.
        view.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Keeps the find panel open at all times, with the prompt text shown while the search box
        ' is empty.
        view.OptionsFind.AlwaysVisible = True
        view.OptionsFind.FindNullPrompt = "Siparis, stok, takip no veya aciklama ara..."
    End Sub

    ''' <summary>
    ''' Depth-first walk over every descendant of root. A control is checked as an editor and as a
    ''' label independently, and any control with children is descended into whatever its own type,
    ''' so nested panels and cards are covered.
    ''' </summary>
    Private Sub ApplyInputDesign(root As Control)
        For Each child As Control In root.Controls
            ' TryCast returns Nothing for non-editors, so the block below only runs for DevExpress
            ' editors.
            Dim edit = TryCast(child, BaseEdit)
            If edit IsNot Nothing Then
                edit.Properties.Appearance.Font = New Font("Segoe UI", 9.75F)
                edit.Properties.Appearance.ForeColor = Color.FromArgb(32, 40, 48)
                edit.Properties.Appearance.Options.UseFont = True
                edit.Properties.Appearance.Options.UseForeColor = True
                edit.Properties.AppearanceFocused.BackColor = Color.FromArgb(245, 250, 255)
                edit.Properties.AppearanceFocused.Options.UseBackColor = True
                edit.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
            End If

            Dim label = TryCast(child, LabelControl)
            If label IsNot Nothing Then
                label.Appearance.Font = New Font("Segoe UI Semibold", 9.75F, FontStyle.Bold)
                label.Appearance.ForeColor = Color.FromArgb(72, 84, 96)
                label.Appearance.Options.UseFont = True
                label.Appearance.Options.UseForeColor = True
            End If

            ' Recursion depth equals the nesting depth of the control tree; on a control with no
            ' children the loop body simply never recurses.
            If child.HasChildren Then
                ApplyInputDesign(child)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sets text, colours, font and icon together, so a caller cannot leave a button with a dark
    ''' background but the default dark text. The icon sits left of the caption at 20 by 20 pixels,
    ''' while the SVG is authored for 24 by 24.
    ''' </summary>
    Private Sub ApplyActionButton(button As SimpleButton, caption As String, backColor As Color, icon As SvgImage, isPrimary As Boolean)
        button.Text = caption
        ' The hand cursor is applied to every styled button, including the secondary ones.
        button.Cursor = Cursors.Hand
        button.Appearance.BackColor = backColor
        button.Appearance.ForeColor = Color.White
        button.Appearance.Font = New Font("Segoe UI Semibold", If(isPrimary, 10.75F, 9.75F), FontStyle.Bold)
        button.Appearance.Options.UseBackColor = True
        button.Appearance.Options.UseForeColor = True
        button.Appearance.Options.UseFont = True
        button.ImageOptions.SvgImage = icon
        button.ImageOptions.Image = Nothing
        button.ImageOptions.ImageToTextAlignment = ImageAlignToText.LeftCenter
        button.ImageOptions.SvgImageSize = New Size(20, 20)
    End Sub

    Private Sub ApplyStatusButton(button As SimpleButton, backColor As Color, icon As SvgImage)
        ' Reads the current caption before ApplyActionButton overwrites Text, so the trimmed
        ' designer text is written back unchanged apart from surrounding whitespace.
        ApplyActionButton(button, button.Text.Trim(), backColor, icon, False)
    End Sub

    ''' <summary>
    ''' Builds an icon by wrapping one kind-specific path fragment in a fixed 24 by 24 SVG root
    ''' whose stroke is the given colour. All other drawing attributes come from the root. An
    ''' unrecognised kind falls through to Case Else and yields a single horizontal dash instead of
    ''' failing.
    ''' </summary>
    Private Function ModernSvgIcon(kind As String, color As Color) As SvgImage
        Dim stroke = ColorToSvg(color)
        ' Only the alert icon gets a filled shape. For example, with Color.White the fill becomes
        ' #FFFFFF, and since white's brightness is 1.0, above 0.5, its exclamation mark is stroked
        ' black.
        Dim fill = If(kind = "alert", ColorToSvg(color), "none")
        Dim body As String
        Select Case kind
            Case "list"
                ' The h.01 segments are almost zero in length; with round caps and stroke width 2
                ' they render as dots beside each list line.
                body = "<path d='M6 7h12M6 12h12M6 17h12M3 7h.01M3 12h.01M3 17h.01'/>"
            Case "scan"
                body = "<path d='M4 8V5a1 1 0 0 1 1-1h3M16 4h3a1 1 0 0 1 1 1v3M20 16v3a1 1 0 0 1-1 1h-3M8 20H5a1 1 0 0 1-1-1v-3M7 12h10'/>"
            Case "document"
                body = "<path d='M7 3h7l4 4v14H7zM14 3v5h5M9 13h7M9 17h7'/>"
            Case "check"
                body = "<path d='M5 12l4 4L19 6'/>"
            Case "box"
                body = "<path d='M4 8l8-4 8 4-8 4zM4 8v8l8 4 8-4V8M12 12v8'/>"
            Case "note"
                body = "<path d='M6 4h12v16H6zM9 8h6M9 12h6M9 16h4'/>"
            Case "shield"
                body = "<path d='M12 3l7 3v5c0 4.5-2.8 8-7 10-4.2-2-7-5.5-7-10V6zM9 12l2 2 4-5'/>"
            Case "measure"
                body = "<path d='M4 17L17 4l3 3L7 20zM13 8l3 3M10 11l2 2M7 14l3 3'/>"
            Case "add"
                body = "<path d='M12 5v14M5 12h14'/>"
            Case "save"
                body = "<path d='M5 4h11l3 3v13H5zM8 4v6h8M8 20v-6h8v6'/>"
            Case "print"
                body = "<path d='M7 8V4h10v4M7 17H5a2 2 0 0 1-2-2v-4h18v4a2 2 0 0 1-2 2h-2M7 14h10v6H7z'/>"
            Case "export"
                body = "<path d='M12 3v12M7 8l5-5 5 5M5 15v4h14v-4'/>"
            Case "tag"
                body = "<path d='M4 5v6l9 9 7-7-9-8zM8 8h.01'/>"
            Case "close"
                body = "<path d='M6 6l12 12M18 6L6 18'/>"
            Case "arrow"
                body = "<path d='M5 12h14M13 6l6 6-6 6'/>"
            Case "alert"
                ' The triangle's own fill attribute overrides the root's fill='none'. The
                ' exclamation mark is stroked black on a light triangle and white on a dark one, so
                ' it stays visible on a triangle filled with the caller's colour.
                body = "<path fill='" & fill & "' d='M12 3l10 18H2z'/><path stroke='" & If(color.GetBrightness() > 0.5F, "black", "white") & "' d='M12 9v5M12 17h.01'/>"
            Case Else
                body = "<path d='M5 12h14'/>"
        End Select

        ' The root sets fill none, round caps and joins and stroke width 2, so each path fragment
        ' only needs its d attribute.
        Dim svg = "<svg xmlns='http://www.w3.org/2000/svg' width='24' height='24' viewBox='0 0 24 24' fill='none' stroke='" & stroke & "' stroke-width='2' stroke-linecap='round' stroke-linejoin='round'>" & body & "</svg>"
        Dim bytes = Encoding.UTF8.GetBytes(svg)
        ' The Using block disposes the memory stream after FromStream returns, so the returned
        ' SvgImage is the only object the caller holds.
        Using stream As New MemoryStream(bytes)
            Return SvgImage.FromStream(stream)
        End Using
    End Function

    ''' <summary>
    ''' Formats the RGB channels as two-digit uppercase hex and drops alpha. For example, 0,120,212
    ''' gives #0078D4 and 16,124,16 gives #107C10.
    ''' </summary>
    Private Function ColorToSvg(color As Color) As String
        Return $"#{color.R:X2}{color.G:X2}{color.B:X2}"
    End Function

End Class
