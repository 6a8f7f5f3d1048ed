<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmSeriNoOlustur
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblAdet = New DevExpress.XtraEditors.LabelControl()
        Me.lstSeriNolari = New DevExpress.XtraEditors.ListBoxControl()
        CType(Me.lstSeriNolari, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSeriNoOlustur))
        Me.lblAciklama = New DevExpress.XtraEditors.LabelControl()
        Me.lblSirketKodu = New DevExpress.XtraEditors.LabelControl()
        Me.lblMakineKodu = New DevExpress.XtraEditors.LabelControl()
        Me.lblUcHaneliKod = New DevExpress.XtraEditors.LabelControl()
        Me.lblOnizleme = New DevExpress.XtraEditors.LabelControl()
        Me.txtSirketKodu = New DevExpress.XtraEditors.TextEdit()
        Me.txtMakineKodu = New DevExpress.XtraEditors.TextEdit()
        Me.txtUcHaneliKod = New DevExpress.XtraEditors.TextEdit()
        Me.txtOnizleme = New DevExpress.XtraEditors.TextEdit()
        Me.lblDurum = New DevExpress.XtraEditors.LabelControl()
        Me.btnOlustur = New DevExpress.XtraEditors.SimpleButton()
        Me.btnIptal = New DevExpress.XtraEditors.SimpleButton()
        Me.onizlemeZamanlayicisi = New System.Windows.Forms.Timer(Me.components)
        CType(Me.txtSirketKodu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMakineKodu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUcHaneliKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOnizleme.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblAciklama
        '
        Me.lblAciklama.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblAciklama.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.lblAciklama.Appearance.Options.UseFont = True
        Me.lblAciklama.Appearance.Options.UseForeColor = True
        Me.lblAciklama.Appearance.Options.UseTextOptions = True
        Me.lblAciklama.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblAciklama.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblAciklama.Location = New System.Drawing.Point(21, 16)
        Me.lblAciklama.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblAciklama.Name = "lblAciklama"
        Me.lblAciklama.Size = New System.Drawing.Size(450, 34)
        Me.lblAciklama.TabIndex = 0
        Me.lblAciklama.Text = "Şirket ve makine kısa kodlarını girin. Tarih bugünden otomatik alınır, sayaç 4 ha" &
    "ne olarak eklenir."
        '
        'lblSirketKodu
        '
        Me.lblSirketKodu.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblSirketKodu.Appearance.Options.UseFont = True
        Me.lblSirketKodu.Location = New System.Drawing.Point(21, 63)
        Me.lblSirketKodu.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblSirketKodu.Name = "lblSirketKodu"
        Me.lblSirketKodu.Size = New System.Drawing.Size(91, 15)
        Me.lblSirketKodu.TabIndex = 1
        Me.lblSirketKodu.Text = "Şirket Kısa Kodu"
        '
        'lblMakineKodu
        '
        Me.lblMakineKodu.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblMakineKodu.Appearance.Options.UseFont = True
        Me.lblMakineKodu.Location = New System.Drawing.Point(21, 95)
        Me.lblMakineKodu.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblMakineKodu.Name = "lblMakineKodu"
        Me.lblMakineKodu.Size = New System.Drawing.Size(98, 15)
        Me.lblMakineKodu.TabIndex = 2
        Me.lblMakineKodu.Text = "Makine Kısa Kodu"
        '
        'lblUcHaneliKod
        '
        Me.lblUcHaneliKod.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblUcHaneliKod.Appearance.Options.UseFont = True
        Me.lblUcHaneliKod.Location = New System.Drawing.Point(21, 128)
        Me.lblUcHaneliKod.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblUcHaneliKod.Name = "lblUcHaneliKod"
        Me.lblUcHaneliKod.Size = New System.Drawing.Size(70, 15)
        Me.lblUcHaneliKod.TabIndex = 3
        Me.lblUcHaneliKod.Text = "3 Haneli Kod"
        '
        'lblOnizleme
        '
        Me.lblOnizleme.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblOnizleme.Appearance.Options.UseFont = True
        Me.lblOnizleme.Location = New System.Drawing.Point(21, 160)
        Me.lblOnizleme.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblOnizleme.Name = "lblOnizleme"
        Me.lblOnizleme.Size = New System.Drawing.Size(97, 15)
        Me.lblOnizleme.TabIndex = 4
        Me.lblOnizleme.Text = "Seri No Önizleme"
        '
        'txtSirketKodu
        '
        Me.txtSirketKodu.Location = New System.Drawing.Point(163, 59)
        Me.txtSirketKodu.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSirketKodu.Name = "txtSirketKodu"
        Me.txtSirketKodu.Properties.MaxLength = 2
        Me.txtSirketKodu.Size = New System.Drawing.Size(308, 22)
        Me.txtSirketKodu.TabIndex = 5
        '
        'txtMakineKodu
        '
        Me.txtMakineKodu.Location = New System.Drawing.Point(163, 92)
        Me.txtMakineKodu.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMakineKodu.Name = "txtMakineKodu"
        Me.txtMakineKodu.Properties.MaxLength = 2
        Me.txtMakineKodu.Size = New System.Drawing.Size(308, 22)
        Me.txtMakineKodu.TabIndex = 6
        '
        'txtUcHaneliKod
        '
        Me.txtUcHaneliKod.Location = New System.Drawing.Point(163, 124)
        Me.txtUcHaneliKod.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtUcHaneliKod.Name = "txtUcHaneliKod"
        Me.txtUcHaneliKod.Properties.MaxLength = 3
        Me.txtUcHaneliKod.Size = New System.Drawing.Size(308, 22)
        Me.txtUcHaneliKod.TabIndex = 7
        '
        'txtOnizleme
        '
        Me.txtOnizleme.Location = New System.Drawing.Point(163, 157)
        Me.txtOnizleme.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtOnizleme.Name = "txtOnizleme"
        Me.txtOnizleme.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold)
        Me.txtOnizleme.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.txtOnizleme.Properties.Appearance.Options.UseFont = True
        Me.txtOnizleme.Properties.Appearance.Options.UseForeColor = True
        Me.txtOnizleme.Properties.ReadOnly = True
        Me.txtOnizleme.Size = New System.Drawing.Size(308, 34)
        Me.txtOnizleme.TabIndex = 8
        Me.txtOnizleme.TabStop = False
        '
        'lblDurum
        '
        Me.lblDurum.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.lblDurum.Appearance.Options.UseForeColor = True
        Me.lblDurum.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblDurum.Location = New System.Drawing.Point(163, 186)
        Me.lblDurum.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblDurum.Name = "lblDurum"
        Me.lblDurum.Size = New System.Drawing.Size(308, 18)
        Me.lblDurum.TabIndex = 9
        '
        'btnOlustur
        '
        Me.btnOlustur.Location = New System.Drawing.Point(346, 410)
        Me.btnOlustur.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnOlustur.Name = "btnOlustur"
        Me.btnOlustur.Size = New System.Drawing.Size(124, 28)
        Me.btnOlustur.TabIndex = 10
        Me.btnOlustur.Text = "Oluştur ve Aktar"
        '
        'btnIptal
        '
        Me.btnIptal.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnIptal.Location = New System.Drawing.Point(256, 410)
        Me.btnIptal.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnIptal.Name = "btnIptal"
        Me.btnIptal.Size = New System.Drawing.Size(81, 28)
        Me.btnIptal.TabIndex = 11
        Me.btnIptal.Text = "İptal"
        '
        'onizlemeZamanlayicisi
        '
        Me.onizlemeZamanlayicisi.Interval = 450
        '
        'FrmSeriNoOlustur
        '
        Me.AcceptButton = Me.btnOlustur
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnIptal
        '
        'lblAdet
        '
        Me.lblAdet.Location = New System.Drawing.Point(21, 211)
        Me.lblAdet.Name = "lblAdet"
        Me.lblAdet.Text = "Üretim miktarı / Seri sayısı"
        Me.lblAdet.TabIndex = 12
        '
        'lstSeriNolari
        '
        Me.lstSeriNolari.Location = New System.Drawing.Point(21, 237)
        Me.lstSeriNolari.Name = "lstSeriNolari"
        Me.lstSeriNolari.Size = New System.Drawing.Size(450, 160)
        Me.lstSeriNolari.TabIndex = 13
        Me.lstSeriNolari.TabStop = False
        Me.ClientSize = New System.Drawing.Size(493, 452)
        Me.Controls.Add(Me.lblAdet)
        Me.Controls.Add(Me.lstSeriNolari)
        Me.Controls.Add(Me.btnIptal)
        Me.Controls.Add(Me.btnOlustur)
        Me.Controls.Add(Me.lblDurum)
        Me.Controls.Add(Me.txtOnizleme)
        Me.Controls.Add(Me.txtUcHaneliKod)
        Me.Controls.Add(Me.txtMakineKodu)
        Me.Controls.Add(Me.txtSirketKodu)
        Me.Controls.Add(Me.lblOnizleme)
        Me.Controls.Add(Me.lblUcHaneliKod)
        Me.Controls.Add(Me.lblMakineKodu)
        Me.Controls.Add(Me.lblSirketKodu)
        Me.Controls.Add(Me.lblAciklama)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.IconOptions.Image = CType(resources.GetObject("FrmSeriNoOlustur.IconOptions.Image"), System.Drawing.Image)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSeriNoOlustur"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Seri Numarası Oluşturma"
        CType(Me.txtSirketKodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMakineKodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUcHaneliKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOnizleme.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        CType(Me.lstSeriNolari, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblAciklama As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdet As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lstSeriNolari As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents lblSirketKodu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMakineKodu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUcHaneliKod As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOnizleme As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSirketKodu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMakineKodu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtUcHaneliKod As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtOnizleme As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDurum As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnOlustur As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnIptal As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents onizlemeZamanlayicisi As Timer
End Class
