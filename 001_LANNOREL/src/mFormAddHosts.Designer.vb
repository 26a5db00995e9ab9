<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mFormAddHosts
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mFormAddHosts))
        Me.Main4Autre_HF_Add = New System.Windows.Forms.Button()
        Me.Main4Autre_HF_TxtLblNew = New System.Windows.Forms.TextBox()
        Me.Main4Autre_FW_TxtLblRename = New System.Windows.Forms.TextBox()
        Me.Main4Autre_FW_Rename = New System.Windows.Forms.Button()
        Me.Main4Autre_HF_TxtLblRename = New System.Windows.Forms.TextBox()
        Me.Main4Autre_HF_Rename = New System.Windows.Forms.Button()
        Me.Main4Autre_HF_AddMyPC = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Main4Autre_HF_Add
        '
        Me.Main4Autre_HF_Add.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.Main4Autre_HF_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Main4Autre_HF_Add.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.Main4Autre_HF_Add.ForeColor = System.Drawing.Color.White
        Me.Main4Autre_HF_Add.Image = CType(resources.GetObject("Main4Autre_HF_Add.Image"), System.Drawing.Image)
        Me.Main4Autre_HF_Add.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Main4Autre_HF_Add.Location = New System.Drawing.Point(255, 44)
        Me.Main4Autre_HF_Add.Name = "Main4Autre_HF_Add"
        Me.Main4Autre_HF_Add.Size = New System.Drawing.Size(98, 23)
        Me.Main4Autre_HF_Add.TabIndex = 0
        Me.Main4Autre_HF_Add.Text = "   Ajouter"
        Me.Main4Autre_HF_Add.UseVisualStyleBackColor = False
        Me.Main4Autre_HF_Add.Visible = False
        '
        'Main4Autre_HF_TxtLblNew
        '
        Me.Main4Autre_HF_TxtLblNew.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.Main4Autre_HF_TxtLblNew.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Main4Autre_HF_TxtLblNew.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main4Autre_HF_TxtLblNew.ForeColor = System.Drawing.Color.White
        Me.Main4Autre_HF_TxtLblNew.Location = New System.Drawing.Point(10, 43)
        Me.Main4Autre_HF_TxtLblNew.Name = "Main4Autre_HF_TxtLblNew"
        Me.Main4Autre_HF_TxtLblNew.Size = New System.Drawing.Size(239, 23)
        Me.Main4Autre_HF_TxtLblNew.TabIndex = 1
        Me.Main4Autre_HF_TxtLblNew.Visible = False
        '
        'Main4Autre_FW_TxtLblRename
        '
        Me.Main4Autre_FW_TxtLblRename.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.Main4Autre_FW_TxtLblRename.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Main4Autre_FW_TxtLblRename.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main4Autre_FW_TxtLblRename.ForeColor = System.Drawing.Color.White
        Me.Main4Autre_FW_TxtLblRename.Location = New System.Drawing.Point(10, 90)
        Me.Main4Autre_FW_TxtLblRename.Name = "Main4Autre_FW_TxtLblRename"
        Me.Main4Autre_FW_TxtLblRename.Size = New System.Drawing.Size(239, 23)
        Me.Main4Autre_FW_TxtLblRename.TabIndex = 3
        Me.Main4Autre_FW_TxtLblRename.Visible = False
        '
        'Main4Autre_FW_Rename
        '
        Me.Main4Autre_FW_Rename.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.Main4Autre_FW_Rename.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Main4Autre_FW_Rename.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main4Autre_FW_Rename.ForeColor = System.Drawing.Color.White
        Me.Main4Autre_FW_Rename.Image = CType(resources.GetObject("Main4Autre_FW_Rename.Image"), System.Drawing.Image)
        Me.Main4Autre_FW_Rename.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Main4Autre_FW_Rename.Location = New System.Drawing.Point(255, 90)
        Me.Main4Autre_FW_Rename.Name = "Main4Autre_FW_Rename"
        Me.Main4Autre_FW_Rename.Size = New System.Drawing.Size(98, 23)
        Me.Main4Autre_FW_Rename.TabIndex = 2
        Me.Main4Autre_FW_Rename.Text = "Renommer"
        Me.Main4Autre_FW_Rename.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Main4Autre_FW_Rename.UseVisualStyleBackColor = False
        Me.Main4Autre_FW_Rename.Visible = False
        '
        'Main4Autre_HF_TxtLblRename
        '
        Me.Main4Autre_HF_TxtLblRename.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.Main4Autre_HF_TxtLblRename.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Main4Autre_HF_TxtLblRename.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main4Autre_HF_TxtLblRename.ForeColor = System.Drawing.Color.White
        Me.Main4Autre_HF_TxtLblRename.Location = New System.Drawing.Point(10, 67)
        Me.Main4Autre_HF_TxtLblRename.Name = "Main4Autre_HF_TxtLblRename"
        Me.Main4Autre_HF_TxtLblRename.Size = New System.Drawing.Size(239, 23)
        Me.Main4Autre_HF_TxtLblRename.TabIndex = 6
        Me.Main4Autre_HF_TxtLblRename.Visible = False
        '
        'Main4Autre_HF_Rename
        '
        Me.Main4Autre_HF_Rename.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.Main4Autre_HF_Rename.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Main4Autre_HF_Rename.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main4Autre_HF_Rename.ForeColor = System.Drawing.Color.White
        Me.Main4Autre_HF_Rename.Image = CType(resources.GetObject("Main4Autre_HF_Rename.Image"), System.Drawing.Image)
        Me.Main4Autre_HF_Rename.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Main4Autre_HF_Rename.Location = New System.Drawing.Point(255, 67)
        Me.Main4Autre_HF_Rename.Name = "Main4Autre_HF_Rename"
        Me.Main4Autre_HF_Rename.Size = New System.Drawing.Size(98, 23)
        Me.Main4Autre_HF_Rename.TabIndex = 5
        Me.Main4Autre_HF_Rename.Text = "Renommer"
        Me.Main4Autre_HF_Rename.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Main4Autre_HF_Rename.UseVisualStyleBackColor = False
        Me.Main4Autre_HF_Rename.Visible = False
        '
        'Main4Autre_HF_AddMyPC
        '
        Me.Main4Autre_HF_AddMyPC.AutoSize = True
        Me.Main4Autre_HF_AddMyPC.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main4Autre_HF_AddMyPC.ForeColor = System.Drawing.Color.White
        Me.Main4Autre_HF_AddMyPC.Location = New System.Drawing.Point(10, 19)
        Me.Main4Autre_HF_AddMyPC.Name = "Main4Autre_HF_AddMyPC"
        Me.Main4Autre_HF_AddMyPC.Size = New System.Drawing.Size(255, 19)
        Me.Main4Autre_HF_AddMyPC.TabIndex = 7
        Me.Main4Autre_HF_AddMyPC.Text = "Copier le contenu du fichier Hosts de ce PC"
        Me.Main4Autre_HF_AddMyPC.UseVisualStyleBackColor = True
        Me.Main4Autre_HF_AddMyPC.Visible = False
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Gray
        Me.Button1.Location = New System.Drawing.Point(335, 1)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(29, 21)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "X"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'mFormAddHosts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(365, 131)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Main4Autre_HF_AddMyPC)
        Me.Controls.Add(Me.Main4Autre_HF_TxtLblRename)
        Me.Controls.Add(Me.Main4Autre_HF_Rename)
        Me.Controls.Add(Me.Main4Autre_FW_TxtLblRename)
        Me.Controls.Add(Me.Main4Autre_FW_Rename)
        Me.Controls.Add(Me.Main4Autre_HF_TxtLblNew)
        Me.Controls.Add(Me.Main4Autre_HF_Add)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "mFormAddHosts"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Main4Autre_HF_Add As Button
    Friend WithEvents Main4Autre_HF_TxtLblNew As TextBox
    Friend WithEvents Main4Autre_FW_TxtLblRename As TextBox
    Friend WithEvents Main4Autre_FW_Rename As Button
    Friend WithEvents Main4Autre_HF_TxtLblRename As TextBox
    Friend WithEvents Main4Autre_HF_Rename As Button
    Friend WithEvents Main4Autre_HF_AddMyPC As CheckBox
    Friend WithEvents Button1 As Button
End Class
