<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSelecionarImpressora
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSelecionarImpressora))
        Me.lblSelecioneImpressora = New System.Windows.Forms.Label()
        Me.gcImpressoras = New DevExpress.XtraGrid.GridControl()
        Me.gc_tvImpressoras = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.btnSair = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.gcImpressoras, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gc_tvImpressoras, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblSelecioneImpressora
        '
        Me.lblSelecioneImpressora.AutoSize = True
        Me.lblSelecioneImpressora.BackColor = System.Drawing.Color.Transparent
        Me.lblSelecioneImpressora.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelecioneImpressora.ForeColor = System.Drawing.Color.Black
        Me.lblSelecioneImpressora.Location = New System.Drawing.Point(12, 21)
        Me.lblSelecioneImpressora.Name = "lblSelecioneImpressora"
        Me.lblSelecioneImpressora.Size = New System.Drawing.Size(200, 20)
        Me.lblSelecioneImpressora.TabIndex = 4
        Me.lblSelecioneImpressora.Text = "Selecione uma impressora:"
        '
        'gcImpressoras
        '
        Me.gcImpressoras.Location = New System.Drawing.Point(12, 66)
        Me.gcImpressoras.MainView = Me.gc_tvImpressoras
        Me.gcImpressoras.Name = "gcImpressoras"
        Me.gcImpressoras.Size = New System.Drawing.Size(427, 298)
        Me.gcImpressoras.TabIndex = 5
        Me.gcImpressoras.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gc_tvImpressoras})
        '
        'gc_tvImpressoras
        '
        Me.gc_tvImpressoras.GridControl = Me.gcImpressoras
        Me.gc_tvImpressoras.Name = "gc_tvImpressoras"
        Me.gc_tvImpressoras.OptionsTiles.HorizontalContentAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.gc_tvImpressoras.OptionsTiles.ItemSize = New System.Drawing.Size(170, 88)
        Me.gc_tvImpressoras.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.gc_tvImpressoras.OptionsTiles.VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
        Me.gc_tvImpressoras.TileColumns.Add(TableColumnDefinition1)
        Me.gc_tvImpressoras.TileRows.Add(TableRowDefinition1)
        TileViewItemElement1.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement1.Name = "Nome"
        TileViewItemElement1.Text = "Nome"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.gc_tvImpressoras.TileTemplate.Add(TileViewItemElement1)
        '
        'btnSair
        '
        Me.btnSair.ImageOptions.Image = My.Resources.Resources.leave2_32
        Me.btnSair.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSair.Location = New System.Drawing.Point(361, 5)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(78, 55)
        Me.btnSair.TabIndex = 6
        '
        'FormSelecionarImpressora
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(451, 376)
        Me.Controls.Add(Me.btnSair)
        Me.Controls.Add(Me.gcImpressoras)
        Me.Controls.Add(Me.lblSelecioneImpressora)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormSelecionarImpressora"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "IMPRESSORAS"
        CType(Me.gcImpressoras, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gc_tvImpressoras, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblSelecioneImpressora As Label
    Friend WithEvents gcImpressoras As DevExpress.XtraGrid.GridControl
    Friend WithEvents gc_tvImpressoras As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents btnSair As DevExpress.XtraEditors.SimpleButton
End Class
