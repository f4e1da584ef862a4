<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.PanelLaterale = New System.Windows.Forms.Panel()
        Me.LblSmorfia = New System.Windows.Forms.Label()
        Me.TxtSeqNum = New System.Windows.Forms.TextBox()
        Me.LblDataOra = New System.Windows.Forms.Label()
        Me.LblTotNum = New System.Windows.Forms.Label()
        Me.TotaleNumeri = New System.Windows.Forms.Label()
        Me.NumeriEstratti = New System.Windows.Forms.Label()
        Me.LblNumEst = New System.Windows.Forms.Label()
        Me.NumeroEstratto = New System.Windows.Forms.Label()
        Me.LblIntestazione = New System.Windows.Forms.Label()
        Me.LblBy = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PanelCmd = New System.Windows.Forms.Panel()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.CmdAiuto = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PicLogo = New System.Windows.Forms.PictureBox()
        Me.Tabellone = New System.Windows.Forms.Panel()
        Me.LblCelle = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PanelLaterale.SuspendLayout()
        Me.PanelCmd.SuspendLayout()
        CType(Me.PicLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelLaterale
        '
        Me.PanelLaterale.BackColor = System.Drawing.SystemColors.ControlLight
        Me.PanelLaterale.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelLaterale.Controls.Add(Me.LblSmorfia)
        Me.PanelLaterale.Controls.Add(Me.TxtSeqNum)
        Me.PanelLaterale.Controls.Add(Me.LblDataOra)
        Me.PanelLaterale.Controls.Add(Me.LblTotNum)
        Me.PanelLaterale.Controls.Add(Me.TotaleNumeri)
        Me.PanelLaterale.Controls.Add(Me.NumeriEstratti)
        Me.PanelLaterale.Controls.Add(Me.LblNumEst)
        Me.PanelLaterale.Controls.Add(Me.NumeroEstratto)
        Me.PanelLaterale.Location = New System.Drawing.Point(345, 12)
        Me.PanelLaterale.Name = "PanelLaterale"
        Me.PanelLaterale.Size = New System.Drawing.Size(113, 324)
        Me.PanelLaterale.TabIndex = 1
        '
        'LblSmorfia
        '
        Me.LblSmorfia.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LblSmorfia.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LblSmorfia.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSmorfia.ForeColor = System.Drawing.Color.Black
        Me.LblSmorfia.Location = New System.Drawing.Point(13, 98)
        Me.LblSmorfia.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblSmorfia.Name = "LblSmorfia"
        Me.LblSmorfia.Size = New System.Drawing.Size(82, 23)
        Me.LblSmorfia.TabIndex = 45
        Me.LblSmorfia.Text = "Smorfia non caricata"
        Me.LblSmorfia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblSmorfia.Visible = False
        '
        'TxtSeqNum
        '
        Me.TxtSeqNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSeqNum.ForeColor = System.Drawing.Color.Black
        Me.TxtSeqNum.Location = New System.Drawing.Point(7, 151)
        Me.TxtSeqNum.Multiline = True
        Me.TxtSeqNum.Name = "TxtSeqNum"
        Me.TxtSeqNum.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtSeqNum.Size = New System.Drawing.Size(100, 36)
        Me.TxtSeqNum.TabIndex = 6
        Me.TxtSeqNum.Text = "TextBox"
        Me.ToolTip1.SetToolTip(Me.TxtSeqNum, "Sequenza numeri estratti")
        '
        'LblDataOra
        '
        Me.LblDataOra.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDataOra.ForeColor = System.Drawing.Color.Black
        Me.LblDataOra.Location = New System.Drawing.Point(7, 287)
        Me.LblDataOra.Name = "LblDataOra"
        Me.LblDataOra.Size = New System.Drawing.Size(100, 29)
        Me.LblDataOra.TabIndex = 5
        Me.LblDataOra.Text = "Data Ora"
        Me.LblDataOra.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblTotNum
        '
        Me.LblTotNum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTotNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotNum.ForeColor = System.Drawing.Color.Black
        Me.LblTotNum.Location = New System.Drawing.Point(20, 216)
        Me.LblTotNum.Name = "LblTotNum"
        Me.LblTotNum.Size = New System.Drawing.Size(55, 59)
        Me.LblTotNum.TabIndex = 4
        Me.LblTotNum.Text = "0"
        Me.LblTotNum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LblTotNum, "Totale numeri estratti")
        '
        'TotaleNumeri
        '
        Me.TotaleNumeri.AutoSize = True
        Me.TotaleNumeri.ForeColor = System.Drawing.Color.Black
        Me.TotaleNumeri.Location = New System.Drawing.Point(4, 199)
        Me.TotaleNumeri.Name = "TotaleNumeri"
        Me.TotaleNumeri.Size = New System.Drawing.Size(71, 13)
        Me.TotaleNumeri.TabIndex = 3
        Me.TotaleNumeri.Text = "Totale numeri"
        '
        'NumeriEstratti
        '
        Me.NumeriEstratti.AutoSize = True
        Me.NumeriEstratti.ForeColor = System.Drawing.Color.Black
        Me.NumeriEstratti.Location = New System.Drawing.Point(4, 132)
        Me.NumeriEstratti.Name = "NumeriEstratti"
        Me.NumeriEstratti.Size = New System.Drawing.Size(74, 13)
        Me.NumeriEstratti.TabIndex = 2
        Me.NumeriEstratti.Text = "Numeri estratti"
        '
        'LblNumEst
        '
        Me.LblNumEst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblNumEst.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNumEst.ForeColor = System.Drawing.Color.Black
        Me.LblNumEst.Location = New System.Drawing.Point(21, 25)
        Me.LblNumEst.Name = "LblNumEst"
        Me.LblNumEst.Size = New System.Drawing.Size(65, 73)
        Me.LblNumEst.TabIndex = 1
        Me.LblNumEst.Text = "NumEstratto"
        Me.LblNumEst.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LblNumEst, "Numero attualmete estratto")
        '
        'NumeroEstratto
        '
        Me.NumeroEstratto.AutoSize = True
        Me.NumeroEstratto.ForeColor = System.Drawing.Color.Black
        Me.NumeroEstratto.Location = New System.Drawing.Point(13, 9)
        Me.NumeroEstratto.Name = "NumeroEstratto"
        Me.NumeroEstratto.Size = New System.Drawing.Size(82, 13)
        Me.NumeroEstratto.TabIndex = 0
        Me.NumeroEstratto.Text = "Numero estratto"
        '
        'LblIntestazione
        '
        Me.LblIntestazione.BackColor = System.Drawing.SystemColors.ControlLight
        Me.LblIntestazione.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblIntestazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIntestazione.Location = New System.Drawing.Point(2, 31)
        Me.LblIntestazione.Name = "LblIntestazione"
        Me.LblIntestazione.Size = New System.Drawing.Size(203, 55)
        Me.LblIntestazione.TabIndex = 2
        Me.LblIntestazione.Text = "Intestazione"
        Me.LblIntestazione.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LblIntestazione, "Messaggio intestazione personale")
        '
        'LblBy
        '
        Me.LblBy.AutoSize = True
        Me.LblBy.BackColor = System.Drawing.Color.Transparent
        Me.LblBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBy.Location = New System.Drawing.Point(416, 339)
        Me.LblBy.Name = "LblBy"
        Me.LblBy.Size = New System.Drawing.Size(42, 16)
        Me.LblBy.TabIndex = 3
        Me.LblBy.Text = "LblBy"
        '
        'Timer1
        '
        '
        'PanelCmd
        '
        Me.PanelCmd.BackColor = System.Drawing.SystemColors.ControlLight
        Me.PanelCmd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelCmd.Controls.Add(Me.Button6)
        Me.PanelCmd.Controls.Add(Me.CmdAiuto)
        Me.PanelCmd.Controls.Add(Me.Button4)
        Me.PanelCmd.Controls.Add(Me.Button3)
        Me.PanelCmd.Controls.Add(Me.Button2)
        Me.PanelCmd.Controls.Add(Me.Button1)
        Me.PanelCmd.Location = New System.Drawing.Point(2, 255)
        Me.PanelCmd.Name = "PanelCmd"
        Me.PanelCmd.Size = New System.Drawing.Size(203, 100)
        Me.PanelCmd.TabIndex = 5
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(120, 72)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(75, 23)
        Me.Button6.TabIndex = 10
        Me.Button6.Text = "Button6"
        Me.ToolTip1.SetToolTip(Me.Button6, "Termina il programma")
        Me.Button6.UseVisualStyleBackColor = True
        '
        'CmdAiuto
        '
        Me.CmdAiuto.Location = New System.Drawing.Point(65, 66)
        Me.CmdAiuto.Name = "CmdAiuto"
        Me.CmdAiuto.Size = New System.Drawing.Size(75, 23)
        Me.CmdAiuto.TabIndex = 9
        Me.CmdAiuto.Text = "Button5"
        Me.ToolTip1.SetToolTip(Me.CmdAiuto, "Apre la finestra dell'help")
        Me.CmdAiuto.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(57, 50)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 8
        Me.Button4.Text = "Button4"
        Me.ToolTip1.SetToolTip(Me.Button4, "Mostra o nasconde la Smorfia")
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(49, 34)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 7
        Me.Button3.Text = "Button3"
        Me.ToolTip1.SetToolTip(Me.Button3, "Estrae un numero da 1 a 90")
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(41, 18)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "Button2"
        Me.ToolTip1.SetToolTip(Me.Button2, "Cancella il tabellone")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(33, 2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Button1"
        Me.ToolTip1.SetToolTip(Me.Button1, "Apre la finestra delle impostazioni")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'PicLogo
        '
        Me.PicLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicLogo.ErrorImage = Nothing
        Me.PicLogo.Image = My.Resources.Resources.Tombola6
        Me.PicLogo.Location = New System.Drawing.Point(225, 12)
        Me.PicLogo.Name = "PicLogo"
        Me.PicLogo.Size = New System.Drawing.Size(104, 74)
        Me.PicLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicLogo.TabIndex = 6
        Me.PicLogo.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PicLogo, "Logo non personalizzabile")
        '
        'Tabellone
        '
        Me.Tabellone.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Tabellone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tabellone.Location = New System.Drawing.Point(2, 91)
        Me.Tabellone.Name = "Tabellone"
        Me.Tabellone.Size = New System.Drawing.Size(203, 109)
        Me.Tabellone.TabIndex = 7
        '
        'LblCelle
        '
        Me.LblCelle.AutoSize = True
        Me.LblCelle.BackColor = System.Drawing.SystemColors.ControlLight
        Me.LblCelle.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCelle.ForeColor = System.Drawing.Color.Black
        Me.LblCelle.Location = New System.Drawing.Point(197, 212)
        Me.LblCelle.Name = "LblCelle"
        Me.LblCelle.Size = New System.Drawing.Size(131, 37)
        Me.LblCelle.TabIndex = 8
        Me.LblCelle.Text = "LblCelle"
        Me.LblCelle.Visible = False
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(470, 361)
        Me.Controls.Add(Me.LblCelle)
        Me.Controls.Add(Me.Tabellone)
        Me.Controls.Add(Me.PicLogo)
        Me.Controls.Add(Me.PanelCmd)
        Me.Controls.Add(Me.LblBy)
        Me.Controls.Add(Me.LblIntestazione)
        Me.Controls.Add(Me.PanelLaterale)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmMain"
        Me.Text = "Form1"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelLaterale.ResumeLayout(False)
        Me.PanelLaterale.PerformLayout()
        Me.PanelCmd.ResumeLayout(False)
        CType(Me.PicLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelLaterale As System.Windows.Forms.Panel
    Friend WithEvents TxtSeqNum As System.Windows.Forms.TextBox
    Friend WithEvents LblDataOra As System.Windows.Forms.Label
    Friend WithEvents LblTotNum As System.Windows.Forms.Label
    Friend WithEvents TotaleNumeri As System.Windows.Forms.Label
    Friend WithEvents NumeriEstratti As System.Windows.Forms.Label
    Friend WithEvents LblNumEst As System.Windows.Forms.Label
    Friend WithEvents NumeroEstratto As System.Windows.Forms.Label
    Friend WithEvents LblIntestazione As System.Windows.Forms.Label
    Friend WithEvents LblBy As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PanelCmd As System.Windows.Forms.Panel
    Friend WithEvents CmdAiuto As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PicLogo As System.Windows.Forms.PictureBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents LblSmorfia As System.Windows.Forms.Label
    Friend WithEvents Tabellone As System.Windows.Forms.Panel
    Friend WithEvents LblCelle As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
