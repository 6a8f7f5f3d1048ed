<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GanttDeneme
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        GanttControl1 = New DevExpress.XtraGantt.GanttControl()
        TreeListColumn1 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        TreeListColumn2 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        TreeListColumn3 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        TreeListColumn4 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        TreeListColumn5 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        CType(GanttControl1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' GanttControl1
        ' 
        GanttControl1.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {TreeListColumn1, TreeListColumn2, TreeListColumn3, TreeListColumn4, TreeListColumn5})
        GanttControl1.Dock = DockStyle.Fill
        GanttControl1.Location = New Point(0, 0)
        GanttControl1.Name = "GanttControl1"
        GanttControl1.Size = New Size(957, 629)
        GanttControl1.TabIndex = 0
        ' 
        ' TreeListColumn1
        ' 
        TreeListColumn1.Caption = "Stok Kodu"
        TreeListColumn1.FieldName = "URTRECSTKKOD"
        TreeListColumn1.Name = "TreeListColumn1"
        TreeListColumn1.Visible = True
        TreeListColumn1.VisibleIndex = 0
        ' 
        ' TreeListColumn2
        ' 
        TreeListColumn2.Caption = "Stok Cinsi"
        TreeListColumn2.FieldName = "URTRECSTKCINS"
        TreeListColumn2.Name = "TreeListColumn2"
        TreeListColumn2.Visible = True
        TreeListColumn2.VisibleIndex = 1
        ' 
        ' TreeListColumn3
        ' 
        TreeListColumn3.Caption = "Operasyon"
        TreeListColumn3.FieldName = "OPERASYON"
        TreeListColumn3.Name = "TreeListColumn3"
        TreeListColumn3.Visible = True
        TreeListColumn3.VisibleIndex = 2
        ' 
        ' TreeListColumn4
        ' 
        TreeListColumn4.Caption = "Başlangıç Tarihi"
        TreeListColumn4.FieldName = "StartDate"
        TreeListColumn4.Name = "TreeListColumn4"
        TreeListColumn4.Visible = True
        TreeListColumn4.VisibleIndex = 3
        ' 
        ' TreeListColumn5
        ' 
        TreeListColumn5.Caption = "Bitiş Tarihi"
        TreeListColumn5.FieldName = "EndDate"
        TreeListColumn5.Name = "TreeListColumn5"
        TreeListColumn5.Visible = True
        TreeListColumn5.VisibleIndex = 4
        ' 
        ' GanttDeneme
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(957, 629)
        Controls.Add(GanttControl1)
        Name = "GanttDeneme"
        Text = "GanttDeneme"
        CType(GanttControl1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub
    Friend WithEvents GanttControl1 As DevExpress.XtraGantt.GanttControl
    Friend WithEvents TreeListColumn1 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn2 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn3 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn4 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn5 As DevExpress.XtraTreeList.Columns.TreeListColumn
End Class
