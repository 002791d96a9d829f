Partial Class Mainform
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.KryptonPanel = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.KryptonHeaderGroup1 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.rectDeSeleccao = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.KryptonHeaderGroup2 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.KryptonPanel2 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.btnabrirproj = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnsalvarproj = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonLinkLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
        Me.KryptonLinkLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
        Me.KryptonLinkLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
        Me.diagSalvarProj = New System.Windows.Forms.SaveFileDialog()
        Me.diagAbiriProj = New System.Windows.Forms.OpenFileDialog()
        Me.KryptonManager = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me.components)
        CType(Me.KryptonPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonHeaderGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonHeaderGroup1.Panel.SuspendLayout()
        Me.KryptonHeaderGroup1.SuspendLayout()
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        CType(Me.KryptonHeaderGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonHeaderGroup2.Panel.SuspendLayout()
        Me.KryptonHeaderGroup2.SuspendLayout()
        CType(Me.KryptonPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'KryptonPanel
        '
        Me.KryptonPanel.Controls.Add(Me.PictureBox1)
        Me.KryptonPanel.Controls.Add(Me.KryptonHeaderGroup1)
        Me.KryptonPanel.Controls.Add(Me.KryptonHeaderGroup2)
        Me.KryptonPanel.Controls.Add(Me.KryptonLinkLabel1)
        Me.KryptonPanel.Controls.Add(Me.KryptonLinkLabel2)
        Me.KryptonPanel.Controls.Add(Me.KryptonLinkLabel3)
        Me.KryptonPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel.Name = "KryptonPanel"
        Me.KryptonPanel.PanelBackStyle = CType(56, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonPanel.Size = New System.Drawing.Size(634, 456)
        Me.KryptonPanel.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.Title
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(610, 60)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'KryptonHeaderGroup1
        '
        Me.KryptonHeaderGroup1.Location = New System.Drawing.Point(12, 78)
        Me.KryptonHeaderGroup1.Name = "KryptonHeaderGroup1"
        '
        'KryptonHeaderGroup1.Panel
        '
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.KryptonPanel1)
        Me.KryptonHeaderGroup1.Size = New System.Drawing.Size(432, 340)
        Me.KryptonHeaderGroup1.TabIndex = 1
        Me.KryptonHeaderGroup1.ValuesPrimary.Heading = "Frames"
        Me.KryptonHeaderGroup1.ValuesPrimary.Image = Nothing
        Me.KryptonHeaderGroup1.ValuesSecondary.Heading = "Clica numa frame para lhe escolher a imagem"
        '
        'KryptonPanel1: the 96 cells, each where the preview draws its slot
        '
        Me.frame_1 = Me.NovaFrame(1)
        Me.frame_2 = Me.NovaFrame(2)
        Me.frame_3 = Me.NovaFrame(3)
        Me.frame_4 = Me.NovaFrame(4)
        Me.frame_5 = Me.NovaFrame(5)
        Me.frame_6 = Me.NovaFrame(6)
        Me.frame_7 = Me.NovaFrame(7)
        Me.frame_8 = Me.NovaFrame(8)
        Me.frame_9 = Me.NovaFrame(9)
        Me.frame_10 = Me.NovaFrame(10)
        Me.frame_11 = Me.NovaFrame(11)
        Me.frame_12 = Me.NovaFrame(12)
        Me.frame_13 = Me.NovaFrame(13)
        Me.frame_14 = Me.NovaFrame(14)
        Me.frame_15 = Me.NovaFrame(15)
        Me.frame_16 = Me.NovaFrame(16)
        Me.frame_17 = Me.NovaFrame(17)
        Me.frame_18 = Me.NovaFrame(18)
        Me.frame_19 = Me.NovaFrame(19)
        Me.frame_20 = Me.NovaFrame(20)
        Me.frame_21 = Me.NovaFrame(21)
        Me.frame_22 = Me.NovaFrame(22)
        Me.frame_23 = Me.NovaFrame(23)
        Me.frame_24 = Me.NovaFrame(24)
        Me.frame_25 = Me.NovaFrame(25)
        Me.frame_26 = Me.NovaFrame(26)
        Me.frame_27 = Me.NovaFrame(27)
        Me.frame_28 = Me.NovaFrame(28)
        Me.frame_29 = Me.NovaFrame(29)
        Me.frame_30 = Me.NovaFrame(30)
        Me.frame_31 = Me.NovaFrame(31)
        Me.frame_32 = Me.NovaFrame(32)
        Me.frame_33 = Me.NovaFrame(33)
        Me.frame_34 = Me.NovaFrame(34)
        Me.frame_35 = Me.NovaFrame(35)
        Me.frame_36 = Me.NovaFrame(36)
        Me.frame_37 = Me.NovaFrame(37)
        Me.frame_38 = Me.NovaFrame(38)
        Me.frame_39 = Me.NovaFrame(39)
        Me.frame_40 = Me.NovaFrame(40)
        Me.frame_41 = Me.NovaFrame(41)
        Me.frame_42 = Me.NovaFrame(42)
        Me.frame_43 = Me.NovaFrame(43)
        Me.frame_44 = Me.NovaFrame(44)
        Me.frame_45 = Me.NovaFrame(45)
        Me.frame_46 = Me.NovaFrame(46)
        Me.frame_47 = Me.NovaFrame(47)
        Me.frame_48 = Me.NovaFrame(48)
        Me.frame_49 = Me.NovaFrame(49)
        Me.frame_50 = Me.NovaFrame(50)
        Me.frame_51 = Me.NovaFrame(51)
        Me.frame_52 = Me.NovaFrame(52)
        Me.frame_53 = Me.NovaFrame(53)
        Me.frame_54 = Me.NovaFrame(54)
        Me.frame_55 = Me.NovaFrame(55)
        Me.frame_56 = Me.NovaFrame(56)
        Me.frame_57 = Me.NovaFrame(57)
        Me.frame_58 = Me.NovaFrame(58)
        Me.frame_59 = Me.NovaFrame(59)
        Me.frame_60 = Me.NovaFrame(60)
        Me.frame_61 = Me.NovaFrame(61)
        Me.frame_62 = Me.NovaFrame(62)
        Me.frame_63 = Me.NovaFrame(63)
        Me.frame_64 = Me.NovaFrame(64)
        Me.frame_65 = Me.NovaFrame(65)
        Me.frame_66 = Me.NovaFrame(66)
        Me.frame_67 = Me.NovaFrame(67)
        Me.frame_68 = Me.NovaFrame(68)
        Me.frame_69 = Me.NovaFrame(69)
        Me.frame_70 = Me.NovaFrame(70)
        Me.frame_71 = Me.NovaFrame(71)
        Me.frame_72 = Me.NovaFrame(72)
        Me.frame_73 = Me.NovaFrame(73)
        Me.frame_74 = Me.NovaFrame(74)
        Me.frame_75 = Me.NovaFrame(75)
        Me.frame_76 = Me.NovaFrame(76)
        Me.frame_78 = Me.NovaFrame(78)
        Me.frame_79 = Me.NovaFrame(79)
        Me.frame_80 = Me.NovaFrame(80)
        Me.frame_81 = Me.NovaFrame(81)
        Me.frame_82 = Me.NovaFrame(82)
        Me.frame_83 = Me.NovaFrame(83)
        Me.frame_84 = Me.NovaFrame(84)
        Me.frame_85 = Me.NovaFrame(85)
        Me.frame_86 = Me.NovaFrame(86)
        Me.frame_87 = Me.NovaFrame(87)
        Me.frame_88 = Me.NovaFrame(88)
        Me.frame_89 = Me.NovaFrame(89)
        Me.frame_90 = Me.NovaFrame(90)
        Me.frame_91 = Me.NovaFrame(91)
        Me.frame_92 = Me.NovaFrame(92)
        Me.frame_93 = Me.NovaFrame(93)
        Me.frame_94 = Me.NovaFrame(94)
        Me.frame_95 = Me.NovaFrame(95)
        Me.frame_96 = Me.NovaFrame(96)
        Me.frame_97 = Me.NovaFrame(97)
        Me.KryptonPanel1.Controls.Add(Me.ShapeContainer1)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.TabIndex = 0
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Name = "ShapeContainer1"
        '
        'rectDeSeleccao
        '
        Me.rectDeSeleccao.Parent = Me.ShapeContainer1
        Me.rectDeSeleccao.BorderColor = System.Drawing.Color.Red
        Me.rectDeSeleccao.BorderWidth = 2
        Me.rectDeSeleccao.Location = Me.frame_1.Location
        Me.rectDeSeleccao.Size = New System.Drawing.Size(32, 32)
        '
        'KryptonHeaderGroup2
        '
        Me.KryptonHeaderGroup2.Location = New System.Drawing.Point(452, 78)
        Me.KryptonHeaderGroup2.Name = "KryptonHeaderGroup2"
        '
        'KryptonHeaderGroup2.Panel
        '
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.KryptonPanel2)
        Me.KryptonHeaderGroup2.Size = New System.Drawing.Size(170, 340)
        Me.KryptonHeaderGroup2.TabIndex = 2
        Me.KryptonHeaderGroup2.ValuesPrimary.Heading = "Projecto"
        Me.KryptonHeaderGroup2.ValuesPrimary.Image = Nothing
        Me.KryptonHeaderGroup2.ValuesSecondary.Heading = "Char Item Maker VX"
        '
        'KryptonPanel2
        '
        Me.KryptonPanel2.Controls.Add(Me.btnabrirproj)
        Me.KryptonPanel2.Controls.Add(Me.btnsalvarproj)
        Me.KryptonPanel2.Controls.Add(Me.KryptonButton1)
        Me.KryptonPanel2.Controls.Add(Me.KryptonButton3)
        Me.KryptonPanel2.Controls.Add(Me.KryptonButton2)
        Me.KryptonPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel2.Name = "KryptonPanel2"
        Me.KryptonPanel2.TabIndex = 0
        '
        'btnabrirproj
        '
        Me.btnabrirproj.Location = New System.Drawing.Point(10, 10)
        Me.btnabrirproj.Name = "btnabrirproj"
        Me.btnabrirproj.Size = New System.Drawing.Size(148, 32)
        Me.btnabrirproj.TabIndex = 0
        Me.btnabrirproj.Values.Text = "Abrir projecto"
        '
        'btnsalvarproj
        '
        Me.btnsalvarproj.Location = New System.Drawing.Point(10, 48)
        Me.btnsalvarproj.Name = "btnsalvarproj"
        Me.btnsalvarproj.Size = New System.Drawing.Size(148, 32)
        Me.btnsalvarproj.TabIndex = 1
        Me.btnsalvarproj.Values.Text = "Salvar projecto"
        '
        'KryptonButton1
        '
        Me.KryptonButton1.Location = New System.Drawing.Point(10, 100)
        Me.KryptonButton1.Name = "KryptonButton1"
        Me.KryptonButton1.Size = New System.Drawing.Size(148, 32)
        Me.KryptonButton1.TabIndex = 2
        Me.KryptonButton1.Values.Text = "Visualizar"
        '
        'KryptonButton3
        '
        Me.KryptonButton3.Location = New System.Drawing.Point(10, 138)
        Me.KryptonButton3.Name = "KryptonButton3"
        Me.KryptonButton3.Size = New System.Drawing.Size(148, 32)
        Me.KryptonButton3.TabIndex = 3
        Me.KryptonButton3.Values.Text = "Limpar"
        '
        'KryptonButton2
        '
        Me.KryptonButton2.Location = New System.Drawing.Point(10, 252)
        Me.KryptonButton2.Name = "KryptonButton2"
        Me.KryptonButton2.Size = New System.Drawing.Size(148, 32)
        Me.KryptonButton2.TabIndex = 4
        Me.KryptonButton2.Values.Text = "Sair"
        '
        'KryptonLinkLabel1
        '
        Me.KryptonLinkLabel1.AutoSize = True
        Me.KryptonLinkLabel1.Location = New System.Drawing.Point(12, 428)
        Me.KryptonLinkLabel1.Name = "KryptonLinkLabel1"
        Me.KryptonLinkLabel1.TabIndex = 3
        Me.KryptonLinkLabel1.Text = "Site"
        '
        'KryptonLinkLabel2
        '
        Me.KryptonLinkLabel2.AutoSize = True
        Me.KryptonLinkLabel2.Location = New System.Drawing.Point(120, 428)
        Me.KryptonLinkLabel2.Name = "KryptonLinkLabel2"
        Me.KryptonLinkLabel2.TabIndex = 4
        Me.KryptonLinkLabel2.Text = "Fórum"
        '
        'KryptonLinkLabel3
        '
        Me.KryptonLinkLabel3.AutoSize = True
        Me.KryptonLinkLabel3.Location = New System.Drawing.Point(240, 428)
        Me.KryptonLinkLabel3.Name = "KryptonLinkLabel3"
        Me.KryptonLinkLabel3.TabIndex = 5
        Me.KryptonLinkLabel3.Text = "Tópico do programa"
        '
        'diagSalvarProj
        '
        Me.diagSalvarProj.Title = "Char Item Maker VX  -  Salvar projecto"
        '
        'diagAbiriProj
        '
        Me.diagAbiriProj.Title = "Char Item Maker VX  -  Abrir projecto"
        '
        'Mainform
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(634, 456)
        Me.Controls.Add(Me.KryptonPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Mainform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Char Item Maker VX"
        CType(Me.KryptonPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel.ResumeLayout(False)
        Me.KryptonPanel.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup1.Panel.ResumeLayout(False)
        CType(Me.KryptonHeaderGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup1.ResumeLayout(False)
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        Me.KryptonHeaderGroup2.Panel.ResumeLayout(False)
        CType(Me.KryptonHeaderGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup2.ResumeLayout(False)
        CType(Me.KryptonPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    ''' <summary>
    ''' Makes cell frame_N on KryptonPanel1: a 32×32 box showing the blank png32, at the grid place
    ''' where the preview draws its slot N - 1, 34 pixels apart. There is no frame_77, so the cells after it sit one
    ''' place back.
    ''' </summary>
    Private Function NovaFrame(ByVal numero As Integer) As System.Windows.Forms.PictureBox
        Dim lugar As Integer = If(numero < 77, numero - 1, numero - 2)
        Dim frame As New System.Windows.Forms.PictureBox()
        frame.BackColor = System.Drawing.Color.White
        frame.Image = My.Resources.Resources.png32
        frame.Location = New System.Drawing.Point(12 + (lugar Mod 12) * 34, 12 + (lugar \ 12) * 34)
        frame.Name = "frame_" & numero
        frame.Size = New System.Drawing.Size(32, 32)
        frame.TabStop = False
        Me.KryptonPanel1.Controls.Add(frame)
        Return frame
    End Function

    Friend WithEvents frame_67 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_10 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_56 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_29 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_63 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_17 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_55 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_45 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_66 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_5 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_51 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_33 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_62 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_21 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_54 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_40 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_61 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_9 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_50 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_44 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_49 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_16 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_28 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_20 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_43 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_4 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_32 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_19 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_39 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_8 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_31 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_15 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_42 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_7 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_27 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_18 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_38 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_3 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_30 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_14 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_37 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_6 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_26 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_13 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_25 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_2 As System.Windows.Forms.PictureBox
    Friend WithEvents frame_1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents KryptonButton2 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton1 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonLinkLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
End Class
