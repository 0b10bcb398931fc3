<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPrint
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormPrint))
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.Btn_Exit = New DevExpress.XtraEditors.SimpleButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Btn_PrintAll = New DevExpress.XtraEditors.SimpleButton()
        Me.Btn_Refresh = New DevExpress.XtraEditors.SimpleButton()
        Me.btnConfiguracoes = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2016 Colorful"
        '
        'Btn_Exit
        '
        Me.Btn_Exit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Exit.BackgroundImage = CType(resources.GetObject("Btn_Exit.BackgroundImage"), System.Drawing.Image)
        Me.Btn_Exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_Exit.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Btn_Exit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Exit.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.Btn_Exit.Location = New System.Drawing.Point(926, 30)
        Me.Btn_Exit.LookAndFeel.SkinMaskColor = System.Drawing.Color.White
        Me.Btn_Exit.LookAndFeel.SkinName = "Office 2016 Colorful"
        Me.Btn_Exit.Name = "Btn_Exit"
        Me.Btn_Exit.Size = New System.Drawing.Size(35, 35)
        Me.Btn_Exit.TabIndex = 14
        Me.Btn_Exit.ToolTip = "Fechar"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(28, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(157, 33)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "SoldaLix"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(191, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(223, 22)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Impressão de etiquetas"
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridControl1.Location = New System.Drawing.Point(40, 139)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(921, 521)
        Me.GridControl1.TabIndex = 17
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsSelection.CheckBoxSelectorColumnWidth = 50
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridView1.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowDetailButtons = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.OptionsView.WaitAnimationOptions = DevExpress.XtraEditors.WaitAnimationOptions.Panel
        '
        'Btn_PrintAll
        '
        Me.Btn_PrintAll.BackgroundImage = CType(resources.GetObject("Btn_PrintAll.BackgroundImage"), System.Drawing.Image)
        Me.Btn_PrintAll.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_PrintAll.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Btn_PrintAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_PrintAll.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.Btn_PrintAll.Location = New System.Drawing.Point(95, 88)
        Me.Btn_PrintAll.LookAndFeel.SkinMaskColor = System.Drawing.Color.White
        Me.Btn_PrintAll.LookAndFeel.SkinName = "Office 2016 Colorful"
        Me.Btn_PrintAll.Name = "Btn_PrintAll"
        Me.Btn_PrintAll.Size = New System.Drawing.Size(35, 35)
        Me.Btn_PrintAll.TabIndex = 18
        Me.Btn_PrintAll.ToolTip = "Imprimir"
        '
        'Btn_Refresh
        '
        Me.Btn_Refresh.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Btn_Refresh.Appearance.Options.UseBackColor = True
        Me.Btn_Refresh.AppearanceHovered.BorderColor = System.Drawing.Color.White
        Me.Btn_Refresh.AppearanceHovered.Options.UseBorderColor = True
        Me.Btn_Refresh.BackgroundImage = CType(resources.GetObject("Btn_Refresh.BackgroundImage"), System.Drawing.Image)
        Me.Btn_Refresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_Refresh.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Btn_Refresh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Refresh.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.Btn_Refresh.Location = New System.Drawing.Point(40, 88)
        Me.Btn_Refresh.LookAndFeel.SkinMaskColor = System.Drawing.Color.White
        Me.Btn_Refresh.LookAndFeel.SkinName = "Office 2016 Colorful"
        Me.Btn_Refresh.Name = "Btn_Refresh"
        Me.Btn_Refresh.Size = New System.Drawing.Size(35, 35)
        Me.Btn_Refresh.TabIndex = 19
        Me.Btn_Refresh.ToolTip = "Atualizar"
        '
        'btnConfiguracoes
        '
        Me.btnConfiguracoes.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConfiguracoes.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnConfiguracoes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConfiguracoes.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnConfiguracoes.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.btnConfiguracoes.Location = New System.Drawing.Point(150, 88)
        Me.btnConfiguracoes.LookAndFeel.SkinMaskColor = System.Drawing.Color.White
        Me.btnConfiguracoes.LookAndFeel.SkinName = "Office 2016 Colorful"
        Me.btnConfiguracoes.Name = "btnConfiguracoes"
        Me.btnConfiguracoes.Size = New System.Drawing.Size(35, 35)
        Me.btnConfiguracoes.TabIndex = 20
        Me.btnConfiguracoes.ToolTip = "Imprimir"
        '
        'FormPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateGray
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.btnConfiguracoes)
        Me.Controls.Add(Me.Btn_Refresh)
        Me.Controls.Add(Me.Btn_PrintAll)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Btn_Exit)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "FormPrint"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Soldalix - Impressão de etiquetas"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents Btn_Exit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Btn_PrintAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Btn_Refresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnConfiguracoes As DevExpress.XtraEditors.SimpleButton
End Class
