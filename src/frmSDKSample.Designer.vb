<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSDKSample
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerStepThrough()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblSignerName As System.Windows.Forms.Label
    Friend WithEvents lblOrgUnit As System.Windows.Forms.Label
    Friend WithEvents lblOrg As System.Windows.Forms.Label
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents lblState As System.Windows.Forms.Label
    Friend WithEvents lblCountry As System.Windows.Forms.Label
    Friend WithEvents lbleMail As System.Windows.Forms.Label
    Friend WithEvents lblLocation As System.Windows.Forms.Label
    Friend WithEvents txtSignerName As System.Windows.Forms.TextBox
    Friend WithEvents txtOrg As System.Windows.Forms.TextBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents txtCountry As System.Windows.Forms.TextBox
    Friend WithEvents txteMail As System.Windows.Forms.TextBox
    Friend WithEvents txtLocation As System.Windows.Forms.TextBox
    Friend WithEvents txtOrgUnit As System.Windows.Forms.TextBox
    Friend WithEvents txtHashData As System.Windows.Forms.TextBox
    Friend WithEvents lblHashData As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblPenColor As System.Windows.Forms.Label
    Friend WithEvents txtColor As System.Windows.Forms.TextBox
    Friend WithEvents CDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblSignature As System.Windows.Forms.Label
    Friend WithEvents chkLogo As System.Windows.Forms.CheckBox
    Friend WithEvents chkDate As System.Windows.Forms.CheckBox
    Friend WithEvents chkName As System.Windows.Forms.CheckBox
    Friend WithEvents chkLabels As System.Windows.Forms.CheckBox
    Friend WithEvents cmdSignerDetails As System.Windows.Forms.Button
    Friend WithEvents cmdColor As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdGetSignDetails As System.Windows.Forms.Button
    Friend WithEvents cmdStartSign As System.Windows.Forms.Button
    Friend WithEvents cmdSignOptions As System.Windows.Forms.Button
    Friend WithEvents cmdClearAll As System.Windows.Forms.Button
    Friend WithEvents cmdVerifyDocument As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDoc1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents IntegriSign As AxeSign.AxeSignControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSDKSample))
        Me.lblSignerName = New System.Windows.Forms.Label
        Me.lblOrgUnit = New System.Windows.Forms.Label
        Me.lblOrg = New System.Windows.Forms.Label
        Me.lblCity = New System.Windows.Forms.Label
        Me.lblState = New System.Windows.Forms.Label
        Me.lblCountry = New System.Windows.Forms.Label
        Me.lbleMail = New System.Windows.Forms.Label
        Me.lblLocation = New System.Windows.Forms.Label
        Me.txtSignerName = New System.Windows.Forms.TextBox
        Me.txtOrg = New System.Windows.Forms.TextBox
        Me.txtCity = New System.Windows.Forms.TextBox
        Me.txtState = New System.Windows.Forms.TextBox
        Me.txtCountry = New System.Windows.Forms.TextBox
        Me.txteMail = New System.Windows.Forms.TextBox
        Me.txtLocation = New System.Windows.Forms.TextBox
        Me.txtOrgUnit = New System.Windows.Forms.TextBox
        Me.txtHashData = New System.Windows.Forms.TextBox
        Me.lblHashData = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cmdColor = New System.Windows.Forms.Button
        Me.txtColor = New System.Windows.Forms.TextBox
        Me.lblPenColor = New System.Windows.Forms.Label
        Me.CDialog = New System.Windows.Forms.ColorDialog
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.chkLabels = New System.Windows.Forms.CheckBox
        Me.chkLogo = New System.Windows.Forms.CheckBox
        Me.chkDate = New System.Windows.Forms.CheckBox
        Me.chkName = New System.Windows.Forms.CheckBox
        Me.lblSignature = New System.Windows.Forms.Label
        Me.cmdSignerDetails = New System.Windows.Forms.Button
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cmdGetSignDetails = New System.Windows.Forms.Button
        Me.cmdStartSign = New System.Windows.Forms.Button
        Me.cmdSignOptions = New System.Windows.Forms.Button
        Me.cmdClearAll = New System.Windows.Forms.Button
        Me.cmdVerifyDocument = New System.Windows.Forms.Button
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDoc1 = New System.Drawing.Printing.PrintDocument
        Me.IntegriSign = New AxeSign.AxeSignControl
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.IntegriSign, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblSignerName
        '
        Me.lblSignerName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSignerName.Location = New System.Drawing.Point(16, 14)
        Me.lblSignerName.Name = "lblSignerName"
        Me.lblSignerName.Size = New System.Drawing.Size(80, 16)
        Me.lblSignerName.TabIndex = 0
        Me.lblSignerName.Text = "Signer Name:"
        '
        'lblOrgUnit
        '
        Me.lblOrgUnit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrgUnit.Location = New System.Drawing.Point(16, 38)
        Me.lblOrgUnit.Name = "lblOrgUnit"
        Me.lblOrgUnit.Size = New System.Drawing.Size(80, 16)
        Me.lblOrgUnit.TabIndex = 1
        Me.lblOrgUnit.Text = "Org. Unit:"
        '
        'lblOrg
        '
        Me.lblOrg.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrg.Location = New System.Drawing.Point(16, 62)
        Me.lblOrg.Name = "lblOrg"
        Me.lblOrg.Size = New System.Drawing.Size(80, 16)
        Me.lblOrg.TabIndex = 2
        Me.lblOrg.Text = "Org:"
        '
        'lblCity
        '
        Me.lblCity.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCity.Location = New System.Drawing.Point(16, 86)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(80, 16)
        Me.lblCity.TabIndex = 3
        Me.lblCity.Text = "City:"
        '
        'lblState
        '
        Me.lblState.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblState.Location = New System.Drawing.Point(16, 110)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(80, 16)
        Me.lblState.TabIndex = 4
        Me.lblState.Text = "State:"
        '
        'lblCountry
        '
        Me.lblCountry.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCountry.Location = New System.Drawing.Point(16, 134)
        Me.lblCountry.Name = "lblCountry"
        Me.lblCountry.Size = New System.Drawing.Size(80, 16)
        Me.lblCountry.TabIndex = 5
        Me.lblCountry.Text = "Country:"
        '
        'lbleMail
        '
        Me.lbleMail.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbleMail.Location = New System.Drawing.Point(16, 158)
        Me.lbleMail.Name = "lbleMail"
        Me.lbleMail.Size = New System.Drawing.Size(80, 16)
        Me.lbleMail.TabIndex = 6
        Me.lbleMail.Text = "eMail"
        '
        'lblLocation
        '
        Me.lblLocation.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocation.Location = New System.Drawing.Point(16, 186)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(80, 16)
        Me.lblLocation.TabIndex = 8
        Me.lblLocation.Text = "Location:"
        '
        'txtSignerName
        '
        Me.txtSignerName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSignerName.Location = New System.Drawing.Point(93, 12)
        Me.txtSignerName.Name = "txtSignerName"
        Me.txtSignerName.Size = New System.Drawing.Size(152, 21)
        Me.txtSignerName.TabIndex = 0
        Me.txtSignerName.Text = ""
        '
        'txtOrg
        '
        Me.txtOrg.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrg.Location = New System.Drawing.Point(93, 60)
        Me.txtOrg.Name = "txtOrg"
        Me.txtOrg.Size = New System.Drawing.Size(152, 21)
        Me.txtOrg.TabIndex = 2
        Me.txtOrg.Text = ""
        '
        'txtCity
        '
        Me.txtCity.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCity.Location = New System.Drawing.Point(93, 84)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(152, 21)
        Me.txtCity.TabIndex = 3
        Me.txtCity.Text = ""
        '
        'txtState
        '
        Me.txtState.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtState.Location = New System.Drawing.Point(93, 108)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(152, 21)
        Me.txtState.TabIndex = 4
        Me.txtState.Text = ""
        '
        'txtCountry
        '
        Me.txtCountry.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCountry.Location = New System.Drawing.Point(93, 132)
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.Size = New System.Drawing.Size(152, 21)
        Me.txtCountry.TabIndex = 5
        Me.txtCountry.Text = ""
        '
        'txteMail
        '
        Me.txteMail.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txteMail.Location = New System.Drawing.Point(93, 156)
        Me.txteMail.Name = "txteMail"
        Me.txteMail.Size = New System.Drawing.Size(152, 21)
        Me.txteMail.TabIndex = 6
        Me.txteMail.Text = ""
        '
        'txtLocation
        '
        Me.txtLocation.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLocation.Location = New System.Drawing.Point(93, 184)
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Size = New System.Drawing.Size(152, 21)
        Me.txtLocation.TabIndex = 8
        Me.txtLocation.Text = ""
        '
        'txtOrgUnit
        '
        Me.txtOrgUnit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrgUnit.Location = New System.Drawing.Point(93, 36)
        Me.txtOrgUnit.Name = "txtOrgUnit"
        Me.txtOrgUnit.Size = New System.Drawing.Size(152, 21)
        Me.txtOrgUnit.TabIndex = 1
        Me.txtOrgUnit.Text = ""
        '
        'txtHashData
        '
        Me.txtHashData.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHashData.Location = New System.Drawing.Point(93, 240)
        Me.txtHashData.Name = "txtHashData"
        Me.txtHashData.Size = New System.Drawing.Size(152, 21)
        Me.txtHashData.TabIndex = 9
        Me.txtHashData.Text = ""
        '
        'lblHashData
        '
        Me.lblHashData.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHashData.Location = New System.Drawing.Point(16, 240)
        Me.lblHashData.Name = "lblHashData"
        Me.lblHashData.Size = New System.Drawing.Size(64, 21)
        Me.lblHashData.TabIndex = 18
        Me.lblHashData.Text = "Hash Data:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmdColor)
        Me.GroupBox2.Controls.Add(Me.txtColor)
        Me.GroupBox2.Controls.Add(Me.lblPenColor)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(264, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(280, 64)
        Me.GroupBox2.TabIndex = 10
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Signature Appearance"
        '
        'cmdColor
        '
        Me.cmdColor.Location = New System.Drawing.Point(98, 32)
        Me.cmdColor.Name = "cmdColor"
        Me.cmdColor.Size = New System.Drawing.Size(24, 21)
        Me.cmdColor.TabIndex = 10
        Me.cmdColor.Text = "..."
        '
        'txtColor
        '
        Me.txtColor.BackColor = System.Drawing.Color.Black
        Me.txtColor.Enabled = False
        Me.txtColor.Location = New System.Drawing.Point(72, 32)
        Me.txtColor.Name = "txtColor"
        Me.txtColor.Size = New System.Drawing.Size(24, 21)
        Me.txtColor.TabIndex = 22
        Me.txtColor.TabStop = False
        Me.txtColor.Text = ""
        '
        'lblPenColor
        '
        Me.lblPenColor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPenColor.Location = New System.Drawing.Point(16, 32)
        Me.lblPenColor.Name = "lblPenColor"
        Me.lblPenColor.Size = New System.Drawing.Size(56, 16)
        Me.lblPenColor.TabIndex = 0
        Me.lblPenColor.Text = "Pen Color:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkLabels)
        Me.GroupBox3.Controls.Add(Me.chkLogo)
        Me.GroupBox3.Controls.Add(Me.chkDate)
        Me.GroupBox3.Controls.Add(Me.chkName)
        Me.GroupBox3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(264, 88)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(280, 88)
        Me.GroupBox3.TabIndex = 11
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = " Show with Signature"
        '
        'chkLabels
        '
        Me.chkLabels.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLabels.Location = New System.Drawing.Point(147, 56)
        Me.chkLabels.Name = "chkLabels"
        Me.chkLabels.Size = New System.Drawing.Size(120, 16)
        Me.chkLabels.TabIndex = 14
        Me.chkLabels.Text = "Labels"
        '
        'chkLogo
        '
        Me.chkLogo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLogo.Location = New System.Drawing.Point(14, 56)
        Me.chkLogo.Name = "chkLogo"
        Me.chkLogo.Size = New System.Drawing.Size(130, 16)
        Me.chkLogo.TabIndex = 13
        Me.chkLogo.Text = "Logo"
        '
        'chkDate
        '
        Me.chkDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDate.Location = New System.Drawing.Point(147, 32)
        Me.chkDate.Name = "chkDate"
        Me.chkDate.Size = New System.Drawing.Size(120, 16)
        Me.chkDate.TabIndex = 12
        Me.chkDate.Text = "Date"
        '
        'chkName
        '
        Me.chkName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkName.Location = New System.Drawing.Point(14, 32)
        Me.chkName.Name = "chkName"
        Me.chkName.Size = New System.Drawing.Size(125, 16)
        Me.chkName.TabIndex = 11
        Me.chkName.Text = "Name"
        '
        'lblSignature
        '
        Me.lblSignature.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSignature.Location = New System.Drawing.Point(16, 275)
        Me.lblSignature.Name = "lblSignature"
        Me.lblSignature.Size = New System.Drawing.Size(64, 16)
        Me.lblSignature.TabIndex = 24
        Me.lblSignature.Text = "Signature:"
        '
        'cmdSignerDetails
        '
        Me.cmdSignerDetails.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSignerDetails.Location = New System.Drawing.Point(264, 200)
        Me.cmdSignerDetails.Name = "cmdSignerDetails"
        Me.cmdSignerDetails.Size = New System.Drawing.Size(136, 32)
        Me.cmdSignerDetails.TabIndex = 15
        Me.cmdSignerDetails.Text = "Set Signer Details"
        '
        'cmdPrint
        '
        Me.cmdPrint.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(338, 331)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(136, 32)
        Me.cmdPrint.TabIndex = 21
        Me.cmdPrint.Text = "Print"
        '
        'cmdGetSignDetails
        '
        Me.cmdGetSignDetails.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGetSignDetails.Location = New System.Drawing.Point(408, 244)
        Me.cmdGetSignDetails.Name = "cmdGetSignDetails"
        Me.cmdGetSignDetails.Size = New System.Drawing.Size(136, 32)
        Me.cmdGetSignDetails.TabIndex = 18
        Me.cmdGetSignDetails.Text = "Get Sign Details"
        '
        'cmdStartSign
        '
        Me.cmdStartSign.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStartSign.Location = New System.Drawing.Point(264, 244)
        Me.cmdStartSign.Name = "cmdStartSign"
        Me.cmdStartSign.Size = New System.Drawing.Size(136, 32)
        Me.cmdStartSign.TabIndex = 17
        Me.cmdStartSign.Text = "Start Sign"
        '
        'cmdSignOptions
        '
        Me.cmdSignOptions.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSignOptions.Location = New System.Drawing.Point(408, 200)
        Me.cmdSignOptions.Name = "cmdSignOptions"
        Me.cmdSignOptions.Size = New System.Drawing.Size(136, 32)
        Me.cmdSignOptions.TabIndex = 16
        Me.cmdSignOptions.Text = "Set Sign Options"
        '
        'cmdClearAll
        '
        Me.cmdClearAll.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClearAll.Location = New System.Drawing.Point(408, 288)
        Me.cmdClearAll.Name = "cmdClearAll"
        Me.cmdClearAll.Size = New System.Drawing.Size(136, 32)
        Me.cmdClearAll.TabIndex = 20
        Me.cmdClearAll.Text = "Clear All"
        '
        'cmdVerifyDocument
        '
        Me.cmdVerifyDocument.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVerifyDocument.Location = New System.Drawing.Point(264, 288)
        Me.cmdVerifyDocument.Name = "cmdVerifyDocument"
        Me.cmdVerifyDocument.Size = New System.Drawing.Size(136, 32)
        Me.cmdVerifyDocument.TabIndex = 19
        Me.cmdVerifyDocument.Text = "Verify Document"
        '
        'IntegriSign
        '
        Me.IntegriSign.Enabled = True
        Me.IntegriSign.Location = New System.Drawing.Point(96, 272)
        Me.IntegriSign.Name = "IntegriSign"
        Me.IntegriSign.OcxState = CType(resources.GetObject("IntegriSign.OcxState"), System.Windows.Forms.AxHost.State)
        Me.IntegriSign.Size = New System.Drawing.Size(152, 96)
        Me.IntegriSign.TabIndex = 25
        '
        'frmSDKSample
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(560, 389)
        Me.Controls.Add(Me.IntegriSign)
        Me.Controls.Add(Me.cmdClearAll)
        Me.Controls.Add(Me.cmdVerifyDocument)
        Me.Controls.Add(Me.cmdSignOptions)
        Me.Controls.Add(Me.cmdStartSign)
        Me.Controls.Add(Me.cmdGetSignDetails)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdSignerDetails)
        Me.Controls.Add(Me.lblSignature)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.txtHashData)
        Me.Controls.Add(Me.lblHashData)
        Me.Controls.Add(Me.txtLocation)
        Me.Controls.Add(Me.txteMail)
        Me.Controls.Add(Me.txtCountry)
        Me.Controls.Add(Me.txtState)
        Me.Controls.Add(Me.txtCity)
        Me.Controls.Add(Me.txtOrg)
        Me.Controls.Add(Me.txtOrgUnit)
        Me.Controls.Add(Me.txtSignerName)
        Me.Controls.Add(Me.lblLocation)
        Me.Controls.Add(Me.lbleMail)
        Me.Controls.Add(Me.lblCountry)
        Me.Controls.Add(Me.lblState)
        Me.Controls.Add(Me.lblCity)
        Me.Controls.Add(Me.lblOrg)
        Me.Controls.Add(Me.lblOrgUnit)
        Me.Controls.Add(Me.lblSignerName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSDKSample"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "IntegriSign Standard Product + SDK Sample"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.IntegriSign, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
