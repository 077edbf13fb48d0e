<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
Partial Class frmNuGenPrim
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then

            If Not (components Is Nothing) Then
                components.Dispose()

                If Not _license Is Nothing Then
                    _license.Dispose()
                    _license = Nothing
                End If
            End If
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNuGenPrim))
        Me.Label1 = New System.Windows.Forms.Label
        Me.SpinEdit1 = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.UiButton1 = New Janus.Windows.EditControls.UIButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.UiColorButton1 = New Janus.Windows.EditControls.UIColorButton
        Me.UiButton2 = New Janus.Windows.EditControls.UIButton
        Me.UiContextMenu1 = New Janus.Windows.UI.CommandBars.UIContextMenu
        Me.UiCommandManager1 = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.Command0 = New Janus.Windows.UI.CommandBars.UICommand("Command0")
        Me.Command1 = New Janus.Windows.UI.CommandBars.UICommand("Command1")
        Me.Command2 = New Janus.Windows.UI.CommandBars.UICommand("Command2")
        Me.Command3 = New Janus.Windows.UI.CommandBars.UICommand("Command3")
        Me.Command4 = New Janus.Windows.UI.CommandBars.UICommand("Command4")
        Me.Command5 = New Janus.Windows.UI.CommandBars.UICommand("Command5")
        Me.Command6 = New Janus.Windows.UI.CommandBars.UICommand("Command6")
        Me.Command7 = New Janus.Windows.UI.CommandBars.UICommand("Command7")
        Me.Command8 = New Janus.Windows.UI.CommandBars.UICommand("Command8")
        Me.Command9 = New Janus.Windows.UI.CommandBars.UICommand("Command9")
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.Command01 = New Janus.Windows.UI.CommandBars.UICommand("Command0")
        Me.Command11 = New Janus.Windows.UI.CommandBars.UICommand("Command1")
        Me.Command21 = New Janus.Windows.UI.CommandBars.UICommand("Command2")
        Me.Command31 = New Janus.Windows.UI.CommandBars.UICommand("Command3")
        Me.Command41 = New Janus.Windows.UI.CommandBars.UICommand("Command4")
        Me.Command51 = New Janus.Windows.UI.CommandBars.UICommand("Command5")
        Me.Command61 = New Janus.Windows.UI.CommandBars.UICommand("Command6")
        Me.Command71 = New Janus.Windows.UI.CommandBars.UICommand("Command7")
        Me.Command81 = New Janus.Windows.UI.CommandBars.UICommand("Command8")
        Me.Command91 = New Janus.Windows.UI.CommandBars.UICommand("Command9")
        Me.CheckEdit1 = New Janus.Windows.EditControls.UICheckBox
        Me.UiPanelManager1 = New Janus.Windows.UI.Dock.UIPanelManager(Me.components)
        Me.pnlPanel1 = New System.Windows.Forms.Panel
        Me.panelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.UiButton3 = New Janus.Windows.EditControls.UIButton
        CType(Me.UiContextMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiCommandManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPanel1.SuspendLayout()
        Me.panelEx1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(212, 23)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Capture Countdown"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SpinEdit1
        '
        Me.SpinEdit1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SpinEdit1.Location = New System.Drawing.Point(0, 23)
        Me.SpinEdit1.Name = "SpinEdit1"
        Me.SpinEdit1.Size = New System.Drawing.Size(212, 20)
        Me.SpinEdit1.TabIndex = 12
        Me.SpinEdit1.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.SpinEdit1.Value = 1
        Me.SpinEdit1.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'UiButton1
        '
        Me.UiButton1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UiButton1.Location = New System.Drawing.Point(0, 43)
        Me.UiButton1.Name = "UiButton1"
        Me.UiButton1.Size = New System.Drawing.Size(212, 23)
        Me.UiButton1.TabIndex = 10
        Me.UiButton1.Text = "Capture"
        Me.UiButton1.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(0, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(212, 23)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Selection Coordinates Color"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UiColorButton1
        '
        Me.UiColorButton1.ColorPicker.Location = New System.Drawing.Point(0, 0)
        Me.UiColorButton1.ColorPicker.MoreColorsButtonText = ""
        Me.UiColorButton1.ColorPicker.Name = ""
        Me.UiColorButton1.ColorPicker.SelectedColor = System.Drawing.Color.White
        Me.UiColorButton1.ColorPicker.Size = New System.Drawing.Size(100, 100)
        Me.UiColorButton1.ColorPicker.TabIndex = 0
        Me.UiColorButton1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UiColorButton1.Location = New System.Drawing.Point(0, 89)
        Me.UiColorButton1.Name = "UiColorButton1"
        Me.UiColorButton1.SelectedColor = System.Drawing.Color.White
        Me.UiColorButton1.Size = New System.Drawing.Size(212, 23)
        Me.UiColorButton1.TabIndex = 16
        Me.UiColorButton1.Text = "UiColorButton1"
        Me.UiColorButton1.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'UiButton2
        '
        Me.UiButton2.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.DropDown
        Me.UiButton2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UiButton2.DropDownContextMenu = Me.UiContextMenu1
        Me.UiButton2.Location = New System.Drawing.Point(0, 112)
        Me.UiButton2.Name = "UiButton2"
        Me.UiButton2.Size = New System.Drawing.Size(212, 23)
        Me.UiButton2.TabIndex = 14
        Me.UiButton2.Text = "UI Opacity - 100%"
        Me.UiButton2.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'UiContextMenu1
        '
        Me.UiContextMenu1.CommandManager = Me.UiCommandManager1
        Me.UiContextMenu1.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.Command01, Me.Command11, Me.Command21, Me.Command31, Me.Command41, Me.Command51, Me.Command61, Me.Command71, Me.Command81, Me.Command91})
        Me.UiContextMenu1.Key = "ContextMenu1"
        Me.UiContextMenu1.UseThemes = Janus.Windows.UI.InheritableBoolean.True
        Me.UiContextMenu1.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'UiCommandManager1
        '
        Me.UiCommandManager1.BottomRebar = Me.BottomRebar1
        Me.UiCommandManager1.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.Command0, Me.Command1, Me.Command2, Me.Command3, Me.Command4, Me.Command5, Me.Command6, Me.Command7, Me.Command8, Me.Command9})
        Me.UiCommandManager1.ContainerControl = Me
        Me.UiCommandManager1.ContextMenus.AddRange(New Janus.Windows.UI.CommandBars.UIContextMenu() {Me.UiContextMenu1})
        Me.UiCommandManager1.Id = New System.Guid("253e75c1-68c7-4cdd-af34-744e46e055b5")
        Me.UiCommandManager1.LeftRebar = Me.LeftRebar1
        Me.UiCommandManager1.RightRebar = Me.RightRebar1
        Me.UiCommandManager1.TopRebar = Me.TopRebar1
        '
        'BottomRebar1
        '
        Me.BottomRebar1.CommandManager = Me.UiCommandManager1
        Me.BottomRebar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomRebar1.Location = New System.Drawing.Point(0, 0)
        Me.BottomRebar1.Name = "BottomRebar1"
        Me.BottomRebar1.Size = New System.Drawing.Size(0, 0)
        '
        'Command0
        '
        Me.Command0.Key = "Command0"
        Me.Command0.Name = "Command0"
        Me.Command0.Text = "100%"
        '
        'Command1
        '
        Me.Command1.Key = "Command1"
        Me.Command1.Name = "Command1"
        Me.Command1.Text = "90%"
        '
        'Command2
        '
        Me.Command2.Key = "Command2"
        Me.Command2.Name = "Command2"
        Me.Command2.Text = "80%"
        '
        'Command3
        '
        Me.Command3.Key = "Command3"
        Me.Command3.Name = "Command3"
        Me.Command3.Text = "70%"
        '
        'Command4
        '
        Me.Command4.Key = "Command4"
        Me.Command4.Name = "Command4"
        Me.Command4.Text = "60%"
        '
        'Command5
        '
        Me.Command5.Key = "Command5"
        Me.Command5.Name = "Command5"
        Me.Command5.Text = "50%"
        '
        'Command6
        '
        Me.Command6.Key = "Command6"
        Me.Command6.Name = "Command6"
        Me.Command6.Text = "40%"
        '
        'Command7
        '
        Me.Command7.Key = "Command7"
        Me.Command7.Name = "Command7"
        Me.Command7.Text = "30%"
        '
        'Command8
        '
        Me.Command8.Key = "Command8"
        Me.Command8.Name = "Command8"
        Me.Command8.Text = "20%"
        '
        'Command9
        '
        Me.Command9.Key = "Command9"
        Me.Command9.Name = "Command9"
        Me.Command9.Text = "10%"
        '
        'LeftRebar1
        '
        Me.LeftRebar1.CommandManager = Me.UiCommandManager1
        Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar1.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar1.Name = "LeftRebar1"
        Me.LeftRebar1.Size = New System.Drawing.Size(0, 0)
        '
        'RightRebar1
        '
        Me.RightRebar1.CommandManager = Me.UiCommandManager1
        Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar1.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 0)
        '
        'TopRebar1
        '
        Me.TopRebar1.CommandManager = Me.UiCommandManager1
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(218, 0)
        '
        'Command01
        '
        Me.Command01.Key = "Command0"
        Me.Command01.Name = "Command01"
        '
        'Command11
        '
        Me.Command11.Key = "Command1"
        Me.Command11.Name = "Command11"
        '
        'Command21
        '
        Me.Command21.Key = "Command2"
        Me.Command21.Name = "Command21"
        '
        'Command31
        '
        Me.Command31.Key = "Command3"
        Me.Command31.Name = "Command31"
        '
        'Command41
        '
        Me.Command41.Key = "Command4"
        Me.Command41.Name = "Command41"
        '
        'Command51
        '
        Me.Command51.Key = "Command5"
        Me.Command51.Name = "Command51"
        '
        'Command61
        '
        Me.Command61.Key = "Command6"
        Me.Command61.Name = "Command61"
        '
        'Command71
        '
        Me.Command71.Key = "Command7"
        Me.Command71.Name = "Command71"
        '
        'Command81
        '
        Me.Command81.Key = "Command8"
        Me.Command81.Name = "Command81"
        '
        'Command91
        '
        Me.Command91.Key = "Command9"
        Me.Command91.Name = "Command91"
        '
        'CheckEdit1
        '
        Me.CheckEdit1.BackColor = System.Drawing.Color.Transparent
        Me.CheckEdit1.Checked = True
        Me.CheckEdit1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckEdit1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CheckEdit1.Location = New System.Drawing.Point(0, 135)
        Me.CheckEdit1.Name = "CheckEdit1"
        Me.CheckEdit1.Size = New System.Drawing.Size(212, 23)
        Me.CheckEdit1.TabIndex = 11
        Me.CheckEdit1.Text = "Show UI In TaskBar"
        Me.CheckEdit1.TextAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.CheckEdit1.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'UiPanelManager1
        '
        Me.UiPanelManager1.AllowPanelDrag = False
        Me.UiPanelManager1.AllowPanelDrop = False
        Me.UiPanelManager1.AllowPanelResize = False
        Me.UiPanelManager1.BackColorGradientAutoHideStrip = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.UiPanelManager1.ContainerControl = Me
        '
        'pnlPanel1
        '
        Me.pnlPanel1.BackColor = System.Drawing.Color.Transparent
        Me.pnlPanel1.Controls.Add(Me.panelEx1)
        Me.pnlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlPanel1.Location = New System.Drawing.Point(3, 3)
        Me.pnlPanel1.Name = "pnlPanel1"
        Me.pnlPanel1.Size = New System.Drawing.Size(212, 182)
        Me.pnlPanel1.TabIndex = 16
        '
        'panelEx1
        '
        Me.panelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.panelEx1.Controls.Add(Me.UiButton3)
        Me.panelEx1.Controls.Add(Me.CheckEdit1)
        Me.panelEx1.Controls.Add(Me.UiButton2)
        Me.panelEx1.Controls.Add(Me.UiColorButton1)
        Me.panelEx1.Controls.Add(Me.Label2)
        Me.panelEx1.Controls.Add(Me.UiButton1)
        Me.panelEx1.Controls.Add(Me.SpinEdit1)
        Me.panelEx1.Controls.Add(Me.Label1)
        Me.panelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelEx1.Location = New System.Drawing.Point(0, 0)
        Me.panelEx1.Name = "panelEx1"
        Me.panelEx1.Size = New System.Drawing.Size(212, 182)
        Me.panelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.panelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.panelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.panelEx1.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.panelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.panelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.panelEx1.Style.GradientAngle = 90
        Me.panelEx1.TabIndex = 19
        '
        'UiButton3
        '
        Me.UiButton3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UiButton3.Location = New System.Drawing.Point(0, 158)
        Me.UiButton3.Name = "UiButton3"
        Me.UiButton3.Size = New System.Drawing.Size(212, 23)
        Me.UiButton3.TabIndex = 19
        Me.UiButton3.Text = "Exit"
        Me.UiButton3.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'frmNuGenPrim
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(218, 188)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlPanel1)
        Me.Controls.Add(Me.TopRebar1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNuGenPrim"
        Me.Text = "NuGenScreenCAP"
        Me.TopMost = True
        CType(Me.UiContextMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiCommandManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPanel1.ResumeLayout(False)
        Me.panelEx1.ResumeLayout(False)
        Me.panelEx1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UiCommandManager1 As Janus.Windows.UI.CommandBars.UICommandManager
    Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents UiContextMenu1 As Janus.Windows.UI.CommandBars.UIContextMenu
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents UiPanelManager1 As Janus.Windows.UI.Dock.UIPanelManager
    Friend WithEvents CheckEdit1 As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents UiColorButton1 As Janus.Windows.EditControls.UIColorButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents UiButton1 As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButton2 As Janus.Windows.EditControls.UIButton
    Friend WithEvents SpinEdit1 As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pnlPanel1 As System.Windows.Forms.Panel
    Friend WithEvents Command0 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Command1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Command2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Command3 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Command4 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Command5 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Command6 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Command7 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Command8 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Command9 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Command01 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Command11 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Command21 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Command31 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Command41 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Command51 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Command61 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Command71 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Command81 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Command91 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents panelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents UiButton3 As Janus.Windows.EditControls.UIButton

End Class
