<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The Windows Forms designer regenerates this region, so hand edits made here can be
    ''' overwritten the next time the form is saved in the designer.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents PanelVisitenkarte As System.Windows.Forms.Panel
    ''' <summary>
    ''' Both pattern strips position their tiles from PanelUnten.Width, while the number of tiles
    ''' per side comes from each strip's own width; a 1024-pixel strip gives (512 - 110) \ 70 = 5
    ''' tiles. If this panel and the strips differ in width, the tiles and their click zones drift
    ''' apart.
    ''' </summary>
    Friend WithEvents PanelUnten As System.Windows.Forms.Panel
    ''' <summary>
    ''' Clicking a tile stores its index in My.Settings.MusterSchnitt. bereiteMuster then scales
    ''' that image over the large pattern as a mask, hiding the pattern where the mask is bright.
    ''' </summary>
    Friend WithEvents PanelMusterSchnitt As System.Windows.Forms.Panel
    ''' <summary>
    ''' MySettings.OnPropertyChanged re-reads any settings-bound text box on an open form when its
    ''' setting changes, but only if the text differs, so loading a draft refreshes the fields.
    ''' </summary>
    Friend WithEvents TextBoxHomepage As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBoxMail As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBoxFax As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBoxMobil As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBoxTelefon As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxOrt As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxStraße As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxZusatz As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxFirma As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonDrucken As System.Windows.Forms.Button
    ''' <summary>
    ''' Unlike the Schnitt strip, choosing a different tile here resets brightness, transparency and
    ''' colour shift to 1.0 before the card is rebuilt.
    ''' </summary>
    Friend WithEvents PanelMusterBild As System.Windows.Forms.Panel
    ''' <summary>
    ''' createBitmaps fits the card into this box less 40 pixels. With 440x340, Breite 85, Höhe 55
    ''' and mmX = mmY = 4, Zoom = Min(400 / 340, 300 / 220) ≈ 1.18, so the width limits it.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonBestellen As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ButtonVorschau As System.Windows.Forms.Button
    Friend WithEvents DateiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HilfeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonSchriftart As System.Windows.Forms.Button
    Friend WithEvents LadenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpeichernToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DruckenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BeendenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HilfeToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonHintergrund As System.Windows.Forms.Button
    Friend WithEvents ButtonGröße As System.Windows.Forms.Button
    Friend WithEvents ButtonSchriftartKlein As System.Windows.Forms.Button
    Friend WithEvents ButtonA6 As System.Windows.Forms.Button
    Friend WithEvents ButtonA5 As System.Windows.Forms.Button
    Friend WithEvents ButtonA4 As System.Windows.Forms.Button
    Friend WithEvents ButtonA3 As System.Windows.Forms.Button
    Friend WithEvents ButtonA2 As System.Windows.Forms.Button
    Friend WithEvents ButtonA1 As System.Windows.Forms.Button

#End Region

End Class
