<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctrBotonEstacion
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.tblDatos = New System.Windows.Forms.TableLayoutPanel()
        Me.lblEstacion = New System.Windows.Forms.Label()
        Me.lblMes = New System.Windows.Forms.Label()
        Me.lblCapturas = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.tblDatos.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tblDatos
        '
        Me.tblDatos.BackColor = System.Drawing.Color.Transparent
        Me.tblDatos.ColumnCount = 5
        Me.tblDatos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblDatos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblDatos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblDatos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblDatos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.tblDatos.Controls.Add(Me.lblEstacion, 0, 0)
        Me.tblDatos.Controls.Add(Me.lblMes, 0, 1)
        Me.tblDatos.Controls.Add(Me.lblCapturas, 1, 1)
        Me.tblDatos.Controls.Add(Me.Label4, 2, 1)
        Me.tblDatos.Controls.Add(Me.lblTotal, 3, 1)
        Me.tblDatos.Controls.Add(Me.PictureBox1, 4, 0)
        Me.tblDatos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblDatos.Font = New System.Drawing.Font("Arial Narrow", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tblDatos.Location = New System.Drawing.Point(0, 0)
        Me.tblDatos.Margin = New System.Windows.Forms.Padding(0)
        Me.tblDatos.Name = "tblDatos"
        Me.tblDatos.RowCount = 2
        Me.tblDatos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblDatos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblDatos.Size = New System.Drawing.Size(237, 52)
        Me.tblDatos.TabIndex = 0
        '
        'lblEstacion
        '
        Me.lblEstacion.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblEstacion.AutoSize = True
        Me.tblDatos.SetColumnSpan(Me.lblEstacion, 4)
        Me.lblEstacion.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblEstacion.Location = New System.Drawing.Point(3, 1)
        Me.lblEstacion.Name = "lblEstacion"
        Me.lblEstacion.Size = New System.Drawing.Size(66, 23)
        Me.lblEstacion.TabIndex = 0
        Me.lblEstacion.Text = "ES3102"
        '
        'lblMes
        '
        Me.lblMes.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblMes.AutoSize = True
        Me.lblMes.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMes.ForeColor = System.Drawing.Color.Black
        Me.lblMes.Location = New System.Drawing.Point(3, 29)
        Me.lblMes.Name = "lblMes"
        Me.lblMes.Size = New System.Drawing.Size(95, 20)
        Me.lblMes.TabIndex = 1
        Me.lblMes.Text = "SEPTIEMBRE"
        '
        'lblCapturas
        '
        Me.lblCapturas.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblCapturas.AutoSize = True
        Me.lblCapturas.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCapturas.ForeColor = System.Drawing.Color.Black
        Me.lblCapturas.Location = New System.Drawing.Point(113, 29)
        Me.lblCapturas.Name = "lblCapturas"
        Me.lblCapturas.Size = New System.Drawing.Size(23, 20)
        Me.lblCapturas.TabIndex = 2
        Me.lblCapturas.Text = "30"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(142, 29)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(13, 20)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "/"
        '
        'lblTotal
        '
        Me.lblTotal.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTotal.AutoSize = True
        Me.lblTotal.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.ForeColor = System.Drawing.Color.Black
        Me.lblTotal.Location = New System.Drawing.Point(161, 29)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(23, 20)
        Me.lblTotal.TabIndex = 4
        Me.lblTotal.Text = "30"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.check
        Me.PictureBox1.Location = New System.Drawing.Point(190, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.tblDatos.SetRowSpan(Me.PictureBox1, 2)
        Me.PictureBox1.Size = New System.Drawing.Size(44, 46)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'ctrBotonEstacion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.tblDatos)
        Me.ForeColor = System.Drawing.Color.White
        Me.Name = "ctrBotonEstacion"
        Me.Size = New System.Drawing.Size(237, 52)
        Me.tblDatos.ResumeLayout(False)
        Me.tblDatos.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tblDatos As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblEstacion As System.Windows.Forms.Label
    Friend WithEvents lblMes As System.Windows.Forms.Label
    Friend WithEvents lblCapturas As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

End Class
