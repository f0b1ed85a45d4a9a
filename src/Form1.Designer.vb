<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.EndBttn = New System.Windows.Forms.Button()
        Me.Slot1 = New System.Windows.Forms.Label()
        Me.Slot2 = New System.Windows.Forms.Label()
        Me.Slot3 = New System.Windows.Forms.Label()
        Me.PullBttn = New System.Windows.Forms.Button()
        Me.ResetBttn = New System.Windows.Forms.Button()
        Me.Coins = New System.Windows.Forms.Label()
        Me.CoinNum = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Rules = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'EndBttn
        '
        Me.EndBttn.BackColor = System.Drawing.Color.Transparent
        Me.EndBttn.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EndBttn.Location = New System.Drawing.Point(660, 583)
        Me.EndBttn.Name = "EndBttn"
        Me.EndBttn.Size = New System.Drawing.Size(99, 45)
        Me.EndBttn.TabIndex = 0
        Me.EndBttn.Text = "Quit"
        Me.EndBttn.UseVisualStyleBackColor = False
        '
        'Slot1
        '
        Me.Slot1.BackColor = System.Drawing.Color.White
        Me.Slot1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Slot1.Font = New System.Drawing.Font("Comic Sans MS", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Slot1.Location = New System.Drawing.Point(92, 181)
        Me.Slot1.Name = "Slot1"
        Me.Slot1.Size = New System.Drawing.Size(178, 159)
        Me.Slot1.TabIndex = 1
        Me.Slot1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Slot2
        '
        Me.Slot2.BackColor = System.Drawing.Color.White
        Me.Slot2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Slot2.Font = New System.Drawing.Font("Comic Sans MS", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Slot2.Location = New System.Drawing.Point(335, 181)
        Me.Slot2.Name = "Slot2"
        Me.Slot2.Size = New System.Drawing.Size(178, 159)
        Me.Slot2.TabIndex = 2
        Me.Slot2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Slot3
        '
        Me.Slot3.BackColor = System.Drawing.Color.White
        Me.Slot3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Slot3.Font = New System.Drawing.Font("Comic Sans MS", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Slot3.Location = New System.Drawing.Point(581, 181)
        Me.Slot3.Name = "Slot3"
        Me.Slot3.Size = New System.Drawing.Size(178, 159)
        Me.Slot3.TabIndex = 3
        Me.Slot3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PullBttn
        '
        Me.PullBttn.Font = New System.Drawing.Font("Comic Sans MS", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PullBttn.Location = New System.Drawing.Point(92, 367)
        Me.PullBttn.Name = "PullBttn"
        Me.PullBttn.Size = New System.Drawing.Size(667, 77)
        Me.PullBttn.TabIndex = 4
        Me.PullBttn.Text = "Pull"
        Me.PullBttn.UseVisualStyleBackColor = True
        '
        'ResetBttn
        '
        Me.ResetBttn.Font = New System.Drawing.Font("Comic Sans MS", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResetBttn.Location = New System.Drawing.Point(92, 450)
        Me.ResetBttn.Name = "ResetBttn"
        Me.ResetBttn.Size = New System.Drawing.Size(667, 77)
        Me.ResetBttn.TabIndex = 5
        Me.ResetBttn.Text = "Reset"
        Me.ResetBttn.UseVisualStyleBackColor = True
        '
        'Coins
        '
        Me.Coins.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coins.Location = New System.Drawing.Point(101, 584)
        Me.Coins.Name = "Coins"
        Me.Coins.Size = New System.Drawing.Size(111, 25)
        Me.Coins.TabIndex = 6
        Me.Coins.Text = "# of coins: "
        '
        'CoinNum
        '
        Me.CoinNum.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoinNum.Location = New System.Drawing.Point(218, 584)
        Me.CoinNum.Name = "CoinNum"
        Me.CoinNum.Size = New System.Drawing.Size(111, 25)
        Me.CoinNum.TabIndex = 7
        Me.CoinNum.Text = "10"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Comic Sans MS", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(92, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(666, 95)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Jack Pot Slot Machine"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Rules
        '
        Me.Rules.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rules.Location = New System.Drawing.Point(338, 121)
        Me.Rules.Name = "Rules"
        Me.Rules.Size = New System.Drawing.Size(174, 41)
        Me.Rules.TabIndex = 10
        Me.Rules.Text = "Click For Rules"
        Me.Rules.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ClientSize = New System.Drawing.Size(850, 641)
        Me.Controls.Add(Me.Rules)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CoinNum)
        Me.Controls.Add(Me.Coins)
        Me.Controls.Add(Me.ResetBttn)
        Me.Controls.Add(Me.PullBttn)
        Me.Controls.Add(Me.Slot3)
        Me.Controls.Add(Me.Slot2)
        Me.Controls.Add(Me.Slot1)
        Me.Controls.Add(Me.EndBttn)
        Me.Name = "Form1"
        Me.Text = "Jack Pot Slot Machine"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents EndBttn As Button
    Friend WithEvents Slot1 As Label
    Friend WithEvents Slot2 As Label
    Friend WithEvents Slot3 As Label
    Friend WithEvents PullBttn As Button
    Friend WithEvents ResetBttn As Button
    Friend WithEvents Coins As Label
    Friend WithEvents CoinNum As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Rules As Button
End Class
