Imports MicroFour.StrataFrame.UI.Windows.Forms


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits StandardForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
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
        Dim ListPopulationSettings1 As MicroFour.StrataFrame.UI.ListPopulationSettings = New MicroFour.StrataFrame.UI.ListPopulationSettings
		Me.Label1 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
		Me.cboCustomersWithOrders = New MicroFour.StrataFrame.UI.Windows.Forms.ComboBox
		Me.Label2 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
		Me.Label3 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
		Me.lblOrderSummary = New MicroFour.StrataFrame.UI.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.IgnoreManageReadOnlyState = True
		Me.Label1.Location = New System.Drawing.Point(9, 19)
		Me.Label1.Name = "Label1"
		Me.Label1.ParentContainer = Me
		Me.Label1.Size = New System.Drawing.Size(375, 13)
		Me.Label1.TabIndex = 0
		Me.Label1.Text = "This form is used to test calling a sproc that returns a string (varchar) using ES" & _
		"."
		'
		'cboCustomersWithOrders
		'
		Me.cboCustomersWithOrders.BusinessObjectEvaluated = True
		Me.cboCustomersWithOrders.FormattingEnabled = True
		Me.cboCustomersWithOrders.Location = New System.Drawing.Point(15, 91)
		Me.cboCustomersWithOrders.Name = "cboCustomersWithOrders"
		Me.cboCustomersWithOrders.ParentContainer = Me
		ListPopulationSettings1.BusinessObjectType = "TestESCallingSproc.CustomersBO"
		ListPopulationSettings1.DisplayFieldNames.AddRange(New String() {"cust_FirstName", "cust_LastName"})
		ListPopulationSettings1.DropDownFormatString = ""
		ListPopulationSettings1.FormatString = "{1}, {0}"
		ListPopulationSettings1.MethodToExecute = "FillCustomersWithOrders;"
		ListPopulationSettings1.ValueMember = "cust_pk"
		Me.cboCustomersWithOrders.PopulationDataSourceSettings = ListPopulationSettings1
		Me.cboCustomersWithOrders.PopulationType = MicroFour.StrataFrame.UI.ListPopulationType.Method
		Me.cboCustomersWithOrders.Size = New System.Drawing.Size(193, 21)
		Me.cboCustomersWithOrders.TabIndex = 1
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.IgnoreManageReadOnlyState = True
		Me.Label2.Location = New System.Drawing.Point(12, 75)
		Me.Label2.Name = "Label2"
		Me.Label2.ParentContainer = Me
		Me.Label2.Size = New System.Drawing.Size(96, 13)
		Me.Label2.TabIndex = 2
		Me.Label2.Text = "Select a Customer:"
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.IgnoreManageReadOnlyState = True
		Me.Label3.Location = New System.Drawing.Point(15, 128)
		Me.Label3.Name = "Label3"
		Me.Label3.ParentContainer = Me
		Me.Label3.Size = New System.Drawing.Size(71, 13)
		Me.Label3.TabIndex = 3
		Me.Label3.Text = "Order Details:"
		'
		'lblOrderSummary
		'
		Me.lblOrderSummary.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
		Me.lblOrderSummary.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblOrderSummary.IgnoreManageReadOnlyState = True
		Me.lblOrderSummary.Location = New System.Drawing.Point(15, 145)
		Me.lblOrderSummary.Name = "lblOrderSummary"
		Me.lblOrderSummary.ParentContainer = Me
		Me.lblOrderSummary.Size = New System.Drawing.Size(367, 114)
		Me.lblOrderSummary.TabIndex = 4
		'
		'Form1
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(394, 268)
		Me.Controls.Add(Me.lblOrderSummary)
		Me.Controls.Add(Me.cboCustomersWithOrders)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
		Me.Name = "Form1"
		Me.Text = "Test Calling a Sproc"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents Label1 As MicroFour.StrataFrame.UI.Windows.Forms.Label
	Friend WithEvents Label2 As MicroFour.StrataFrame.UI.Windows.Forms.Label
	Friend WithEvents cboCustomersWithOrders As MicroFour.StrataFrame.UI.Windows.Forms.ComboBox
	Friend WithEvents lblOrderSummary As MicroFour.StrataFrame.UI.Windows.Forms.Label
	Friend WithEvents Label3 As MicroFour.StrataFrame.UI.Windows.Forms.Label

End Class
