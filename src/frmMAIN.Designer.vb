<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMAIN
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMAIN))
        Me.Btn_Reset = New System.Windows.Forms.Button()
        Me.Btn_Dig_Search = New System.Windows.Forms.Button()
        Me.Btn_Search_Online = New System.Windows.Forms.Button()
        Me.Txt_Box_Keywords = New System.Windows.Forms.TextBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebSiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YourSearchForQuickGuideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SELVAVIKWebSiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Btn_Reset
        '
        Me.Btn_Reset.Location = New System.Drawing.Point(304, 455)
        Me.Btn_Reset.Name = "Btn_Reset"
        Me.Btn_Reset.Size = New System.Drawing.Size(120, 100)
        Me.Btn_Reset.TabIndex = 3
        Me.Btn_Reset.Text = "Reset"
        Me.Btn_Reset.UseVisualStyleBackColor = True
        '
        'Btn_Dig_Search
        '
        Me.Btn_Dig_Search.Location = New System.Drawing.Point(164, 455)
        Me.Btn_Dig_Search.Name = "Btn_Dig_Search"
        Me.Btn_Dig_Search.Size = New System.Drawing.Size(134, 100)
        Me.Btn_Dig_Search.TabIndex = 2
        Me.Btn_Dig_Search.Text = "Dig Search"
        Me.Btn_Dig_Search.UseVisualStyleBackColor = True
        '
        'Btn_Search_Online
        '
        Me.Btn_Search_Online.Location = New System.Drawing.Point(24, 455)
        Me.Btn_Search_Online.Name = "Btn_Search_Online"
        Me.Btn_Search_Online.Size = New System.Drawing.Size(134, 100)
        Me.Btn_Search_Online.TabIndex = 1
        Me.Btn_Search_Online.Text = "Search Online"
        Me.Btn_Search_Online.UseVisualStyleBackColor = True
        '
        'Txt_Box_Keywords
        '
        Me.Txt_Box_Keywords.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Box_Keywords.Location = New System.Drawing.Point(24, 55)
        Me.Txt_Box_Keywords.MaxLength = 1024
        Me.Txt_Box_Keywords.Multiline = True
        Me.Txt_Box_Keywords.Name = "Txt_Box_Keywords"
        Me.Txt_Box_Keywords.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Txt_Box_Keywords.Size = New System.Drawing.Size(400, 372)
        Me.Txt_Box_Keywords.TabIndex = 0
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(323, 558)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(118, 13)
        Me.LinkLabel1.TabIndex = 4
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Author : www.author-site.example"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(453, 24)
        Me.MenuStrip1.TabIndex = 5
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WebSiteToolStripMenuItem, Me.YourSearchForQuickGuideToolStripMenuItem, Me.SELVAVIKWebSiteToolStripMenuItem})
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'WebSiteToolStripMenuItem
        '
        Me.WebSiteToolStripMenuItem.Name = "WebSiteToolStripMenuItem"
        Me.WebSiteToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.WebSiteToolStripMenuItem.Text = "Your Search For : Web Site"
        '
        'YourSearchForQuickGuideToolStripMenuItem
        '
        Me.YourSearchForQuickGuideToolStripMenuItem.Name = "YourSearchForQuickGuideToolStripMenuItem"
        Me.YourSearchForQuickGuideToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.YourSearchForQuickGuideToolStripMenuItem.Text = "Your Search For : Quick Guide"
        '
        'SELVAVIKWebSiteToolStripMenuItem
        '
        Me.SELVAVIKWebSiteToolStripMenuItem.Name = "SELVAVIKWebSiteToolStripMenuItem"
        Me.SELVAVIKWebSiteToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.SELVAVIKWebSiteToolStripMenuItem.Text = "Your Search For : Author Web Site"
        '
        'frmMAIN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.ClientSize = New System.Drawing.Size(453, 580)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Txt_Box_Keywords)
        Me.Controls.Add(Me.Btn_Search_Online)
        Me.Controls.Add(Me.Btn_Dig_Search)
        Me.Controls.Add(Me.Btn_Reset)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmMAIN"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Your Search For : Home"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Btn_Reset As Button
    Friend WithEvents Btn_Dig_Search As Button
    Friend WithEvents Btn_Search_Online As Button
    Friend WithEvents Txt_Box_Keywords As TextBox
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents AboutToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents WebSiteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents YourSearchForQuickGuideToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SELVAVIKWebSiteToolStripMenuItem As ToolStripMenuItem
End Class
