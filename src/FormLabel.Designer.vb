<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLabel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormLabel))
        Me.PnlBorder = New System.Windows.Forms.Panel()
        Me.PnlData = New System.Windows.Forms.Panel()
        Me.TlpProduct = New System.Windows.Forms.TableLayoutPanel()
        Me.LblProductCode = New System.Windows.Forms.Label()
        Me.LblProductName = New System.Windows.Forms.Label()
        Me.LblProductCategory = New System.Windows.Forms.Label()
        Me.LblProductDescription = New System.Windows.Forms.Label()
        Me.LblDescr5 = New System.Windows.Forms.Label()
        Me.LblDescr6 = New System.Windows.Forms.Label()
        Me.LblDescr7 = New System.Windows.Forms.Label()
        Me.TlpCustomer = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCustomerName = New System.Windows.Forms.Label()
        Me.LblCustomerAddress = New System.Windows.Forms.Label()
        Me.LblCustomerCity = New System.Windows.Forms.Label()
        Me.PnlBarcode2 = New System.Windows.Forms.Panel()
        Me.PnlBarcode1 = New System.Windows.Forms.Panel()
        Me.LblNotes = New System.Windows.Forms.Label()
        Me.LblDescr12 = New System.Windows.Forms.Label()
        Me.LblDescrCustomer = New System.Windows.Forms.Label()
        Me.LblPieces = New System.Windows.Forms.Label()
        Me.LblDescr10 = New System.Windows.Forms.Label()
        Me.LblTare = New System.Windows.Forms.Label()
        Me.LblDescr9 = New System.Windows.Forms.Label()
        Me.LblWeight = New System.Windows.Forms.Label()
        Me.LblPmu = New System.Windows.Forms.Label()
        Me.LblDescr8 = New System.Windows.Forms.Label()
        Me.LblSerialNumber = New System.Windows.Forms.Label()
        Me.LblBatch = New System.Windows.Forms.Label()
        Me.LblOperator = New System.Windows.Forms.Label()
        Me.PnlLineHorizontal6 = New System.Windows.Forms.Panel()
        Me.PnlLineHorizontal3 = New System.Windows.Forms.Panel()
        Me.LblDescrOperator = New System.Windows.Forms.Label()
        Me.PnlLineHorizontal4 = New System.Windows.Forms.Panel()
        Me.LblJob = New System.Windows.Forms.Label()
        Me.LblTime = New System.Windows.Forms.Label()
        Me.LblDate = New System.Windows.Forms.Label()
        Me.LblDescr4 = New System.Windows.Forms.Label()
        Me.LblDescr3 = New System.Windows.Forms.Label()
        Me.LblDescr2 = New System.Windows.Forms.Label()
        Me.LblDescr1 = New System.Windows.Forms.Label()
        Me.PnlLineHorizontal7 = New System.Windows.Forms.Panel()
        Me.PnlLogo = New System.Windows.Forms.Panel()
        Me.PnlLineVertical4 = New System.Windows.Forms.Panel()
        Me.PnlLineVertical3 = New System.Windows.Forms.Panel()
        Me.PnlLineVertical2 = New System.Windows.Forms.Panel()
        Me.PnlLineVertical1 = New System.Windows.Forms.Panel()
        Me.PnlLineHorizontal5 = New System.Windows.Forms.Panel()
        Me.PnlLineHorizontal2 = New System.Windows.Forms.Panel()
        Me.PnlLineHorizontal1 = New System.Windows.Forms.Panel()
        Me.PnlProductImage = New System.Windows.Forms.Panel()
        Me.PnlLabel = New System.Windows.Forms.Panel()
        Me.PnlBorder.SuspendLayout
        Me.PnlData.SuspendLayout
        Me.TlpProduct.SuspendLayout
        Me.TlpCustomer.SuspendLayout
        Me.PnlLabel.SuspendLayout
        Me.SuspendLayout
        '
        'PnlBorder
        '
        Me.PnlBorder.BackColor = System.Drawing.Color.Black
        Me.PnlBorder.Controls.Add(Me.PnlData)
        resources.ApplyResources(Me.PnlBorder, "PnlBorder")
        Me.PnlBorder.Name = "PnlBorder"
        '
        'PnlData
        '
        Me.PnlData.BackColor = System.Drawing.Color.White
        Me.PnlData.Controls.Add(Me.TlpProduct)
        Me.PnlData.Controls.Add(Me.LblDescr5)
        Me.PnlData.Controls.Add(Me.LblDescr6)
        Me.PnlData.Controls.Add(Me.LblDescr7)
        Me.PnlData.Controls.Add(Me.TlpCustomer)
        Me.PnlData.Controls.Add(Me.PnlBarcode2)
        Me.PnlData.Controls.Add(Me.PnlBarcode1)
        Me.PnlData.Controls.Add(Me.LblNotes)
        Me.PnlData.Controls.Add(Me.LblDescr12)
        Me.PnlData.Controls.Add(Me.LblDescrCustomer)
        Me.PnlData.Controls.Add(Me.LblPieces)
        Me.PnlData.Controls.Add(Me.LblDescr10)
        Me.PnlData.Controls.Add(Me.LblTare)
        Me.PnlData.Controls.Add(Me.LblDescr9)
        Me.PnlData.Controls.Add(Me.LblWeight)
        Me.PnlData.Controls.Add(Me.LblPmu)
        Me.PnlData.Controls.Add(Me.LblDescr8)
        Me.PnlData.Controls.Add(Me.LblSerialNumber)
        Me.PnlData.Controls.Add(Me.LblBatch)
        Me.PnlData.Controls.Add(Me.LblOperator)
        Me.PnlData.Controls.Add(Me.PnlLineHorizontal6)
        Me.PnlData.Controls.Add(Me.PnlLineHorizontal3)
        Me.PnlData.Controls.Add(Me.LblDescrOperator)
        Me.PnlData.Controls.Add(Me.PnlLineHorizontal4)
        Me.PnlData.Controls.Add(Me.LblJob)
        Me.PnlData.Controls.Add(Me.LblTime)
        Me.PnlData.Controls.Add(Me.LblDate)
        Me.PnlData.Controls.Add(Me.LblDescr4)
        Me.PnlData.Controls.Add(Me.LblDescr3)
        Me.PnlData.Controls.Add(Me.LblDescr2)
        Me.PnlData.Controls.Add(Me.LblDescr1)
        Me.PnlData.Controls.Add(Me.PnlLineHorizontal7)
        Me.PnlData.Controls.Add(Me.PnlLogo)
        Me.PnlData.Controls.Add(Me.PnlLineVertical4)
        Me.PnlData.Controls.Add(Me.PnlLineVertical3)
        Me.PnlData.Controls.Add(Me.PnlLineVertical2)
        Me.PnlData.Controls.Add(Me.PnlLineVertical1)
        Me.PnlData.Controls.Add(Me.PnlLineHorizontal5)
        Me.PnlData.Controls.Add(Me.PnlLineHorizontal2)
        Me.PnlData.Controls.Add(Me.PnlLineHorizontal1)
        Me.PnlData.Controls.Add(Me.PnlProductImage)
        resources.ApplyResources(Me.PnlData, "PnlData")
        Me.PnlData.Name = "PnlData"
        '
        'TlpProduct
        '
        resources.ApplyResources(Me.TlpProduct, "TlpProduct")
        Me.TlpProduct.Controls.Add(Me.LblProductCode, 0, 0)
        Me.TlpProduct.Controls.Add(Me.LblProductName, 0, 1)
        Me.TlpProduct.Controls.Add(Me.LblProductCategory, 0, 2)
        Me.TlpProduct.Controls.Add(Me.LblProductDescription, 0, 3)
        Me.TlpProduct.Name = "TlpProduct"
        '
        'LblProductCode
        '
        resources.ApplyResources(Me.LblProductCode, "LblProductCode")
        Me.LblProductCode.Name = "LblProductCode"
        '
        'LblProductName
        '
        resources.ApplyResources(Me.LblProductName, "LblProductName")
        Me.LblProductName.Name = "LblProductName"
        '
        'LblProductCategory
        '
        resources.ApplyResources(Me.LblProductCategory, "LblProductCategory")
        Me.LblProductCategory.AutoEllipsis = true
        Me.LblProductCategory.Name = "LblProductCategory"
        '
        'LblProductDescription
        '
        resources.ApplyResources(Me.LblProductDescription, "LblProductDescription")
        Me.LblProductDescription.AutoEllipsis = true
        Me.LblProductDescription.Name = "LblProductDescription"
        '
        'LblDescr5
        '
        resources.ApplyResources(Me.LblDescr5, "LblDescr5")
        Me.LblDescr5.Name = "LblDescr5"
        '
        'LblDescr6
        '
        resources.ApplyResources(Me.LblDescr6, "LblDescr6")
        Me.LblDescr6.Name = "LblDescr6"
        '
        'LblDescr7
        '
        resources.ApplyResources(Me.LblDescr7, "LblDescr7")
        Me.LblDescr7.Name = "LblDescr7"
        '
        'TlpCustomer
        '
        resources.ApplyResources(Me.TlpCustomer, "TlpCustomer")
        Me.TlpCustomer.Controls.Add(Me.LblCustomerName, 0, 0)
        Me.TlpCustomer.Controls.Add(Me.LblCustomerAddress, 0, 1)
        Me.TlpCustomer.Controls.Add(Me.LblCustomerCity, 0, 2)
        Me.TlpCustomer.Name = "TlpCustomer"
        '
        'LblCustomerName
        '
        resources.ApplyResources(Me.LblCustomerName, "LblCustomerName")
        Me.LblCustomerName.Name = "LblCustomerName"
        '
        'LblCustomerAddress
        '
        resources.ApplyResources(Me.LblCustomerAddress, "LblCustomerAddress")
        Me.LblCustomerAddress.Name = "LblCustomerAddress"
        '
        'LblCustomerCity
        '
        resources.ApplyResources(Me.LblCustomerCity, "LblCustomerCity")
        Me.LblCustomerCity.Name = "LblCustomerCity"
        '
        'PnlBarcode2
        '
        resources.ApplyResources(Me.PnlBarcode2, "PnlBarcode2")
        Me.PnlBarcode2.Name = "PnlBarcode2"
        '
        'PnlBarcode1
        '
        resources.ApplyResources(Me.PnlBarcode1, "PnlBarcode1")
        Me.PnlBarcode1.Name = "PnlBarcode1"
        '
        'LblNotes
        '
        Me.LblNotes.AutoEllipsis = true
        resources.ApplyResources(Me.LblNotes, "LblNotes")
        Me.LblNotes.Name = "LblNotes"
        '
        'LblDescr12
        '
        resources.ApplyResources(Me.LblDescr12, "LblDescr12")
        Me.LblDescr12.Name = "LblDescr12"
        '
        'LblDescrCustomer
        '
        resources.ApplyResources(Me.LblDescrCustomer, "LblDescrCustomer")
        Me.LblDescrCustomer.Name = "LblDescrCustomer"
        '
        'LblPieces
        '
        resources.ApplyResources(Me.LblPieces, "LblPieces")
        Me.LblPieces.Name = "LblPieces"
        '
        'LblDescr10
        '
        resources.ApplyResources(Me.LblDescr10, "LblDescr10")
        Me.LblDescr10.Name = "LblDescr10"
        '
        'LblTare
        '
        resources.ApplyResources(Me.LblTare, "LblTare")
        Me.LblTare.Name = "LblTare"
        '
        'LblDescr9
        '
        resources.ApplyResources(Me.LblDescr9, "LblDescr9")
        Me.LblDescr9.Name = "LblDescr9"
        '
        'LblWeight
        '
        resources.ApplyResources(Me.LblWeight, "LblWeight")
        Me.LblWeight.Name = "LblWeight"
        '
        'LblPmu
        '
        resources.ApplyResources(Me.LblPmu, "LblPmu")
        Me.LblPmu.Name = "LblPmu"
        '
        'LblDescr8
        '
        resources.ApplyResources(Me.LblDescr8, "LblDescr8")
        Me.LblDescr8.Name = "LblDescr8"
        '
        'LblSerialNumber
        '
        resources.ApplyResources(Me.LblSerialNumber, "LblSerialNumber")
        Me.LblSerialNumber.Name = "LblSerialNumber"
        '
        'LblBatch
        '
        resources.ApplyResources(Me.LblBatch, "LblBatch")
        Me.LblBatch.Name = "LblBatch"
        '
        'LblOperator
        '
        resources.ApplyResources(Me.LblOperator, "LblOperator")
        Me.LblOperator.Name = "LblOperator"
        '
        'PnlLineHorizontal6
        '
        resources.ApplyResources(Me.PnlLineHorizontal6, "PnlLineHorizontal6")
        Me.PnlLineHorizontal6.BackColor = System.Drawing.Color.Black
        Me.PnlLineHorizontal6.Name = "PnlLineHorizontal6"
        '
        'PnlLineHorizontal3
        '
        resources.ApplyResources(Me.PnlLineHorizontal3, "PnlLineHorizontal3")
        Me.PnlLineHorizontal3.BackColor = System.Drawing.Color.Black
        Me.PnlLineHorizontal3.Name = "PnlLineHorizontal3"
        '
        'LblDescrOperator
        '
        resources.ApplyResources(Me.LblDescrOperator, "LblDescrOperator")
        Me.LblDescrOperator.Name = "LblDescrOperator"
        '
        'PnlLineHorizontal4
        '
        resources.ApplyResources(Me.PnlLineHorizontal4, "PnlLineHorizontal4")
        Me.PnlLineHorizontal4.BackColor = System.Drawing.Color.Black
        Me.PnlLineHorizontal4.Name = "PnlLineHorizontal4"
        '
        'LblJob
        '
        resources.ApplyResources(Me.LblJob, "LblJob")
        Me.LblJob.Name = "LblJob"
        '
        'LblTime
        '
        resources.ApplyResources(Me.LblTime, "LblTime")
        Me.LblTime.Name = "LblTime"
        '
        'LblDate
        '
        resources.ApplyResources(Me.LblDate, "LblDate")
        Me.LblDate.Name = "LblDate"
        '
        'LblDescr4
        '
        resources.ApplyResources(Me.LblDescr4, "LblDescr4")
        Me.LblDescr4.Name = "LblDescr4"
        '
        'LblDescr3
        '
        resources.ApplyResources(Me.LblDescr3, "LblDescr3")
        Me.LblDescr3.Name = "LblDescr3"
        '
        'LblDescr2
        '
        resources.ApplyResources(Me.LblDescr2, "LblDescr2")
        Me.LblDescr2.Name = "LblDescr2"
        '
        'LblDescr1
        '
        resources.ApplyResources(Me.LblDescr1, "LblDescr1")
        Me.LblDescr1.Name = "LblDescr1"
        '
        'PnlLineHorizontal7
        '
        resources.ApplyResources(Me.PnlLineHorizontal7, "PnlLineHorizontal7")
        Me.PnlLineHorizontal7.BackColor = System.Drawing.Color.Black
        Me.PnlLineHorizontal7.Name = "PnlLineHorizontal7"
        '
        'PnlLogo
        '
        resources.ApplyResources(Me.PnlLogo, "PnlLogo")
        Me.PnlLogo.Name = "PnlLogo"
        '
        'PnlLineVertical4
        '
        Me.PnlLineVertical4.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.PnlLineVertical4, "PnlLineVertical4")
        Me.PnlLineVertical4.Name = "PnlLineVertical4"
        '
        'PnlLineVertical3
        '
        Me.PnlLineVertical3.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.PnlLineVertical3, "PnlLineVertical3")
        Me.PnlLineVertical3.Name = "PnlLineVertical3"
        '
        'PnlLineVertical2
        '
        Me.PnlLineVertical2.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.PnlLineVertical2, "PnlLineVertical2")
        Me.PnlLineVertical2.Name = "PnlLineVertical2"
        '
        'PnlLineVertical1
        '
        Me.PnlLineVertical1.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.PnlLineVertical1, "PnlLineVertical1")
        Me.PnlLineVertical1.Name = "PnlLineVertical1"
        '
        'PnlLineHorizontal5
        '
        resources.ApplyResources(Me.PnlLineHorizontal5, "PnlLineHorizontal5")
        Me.PnlLineHorizontal5.BackColor = System.Drawing.Color.Black
        Me.PnlLineHorizontal5.Name = "PnlLineHorizontal5"
        '
        'PnlLineHorizontal2
        '
        resources.ApplyResources(Me.PnlLineHorizontal2, "PnlLineHorizontal2")
        Me.PnlLineHorizontal2.BackColor = System.Drawing.Color.Black
        Me.PnlLineHorizontal2.Name = "PnlLineHorizontal2"
        '
        'PnlLineHorizontal1
        '
        resources.ApplyResources(Me.PnlLineHorizontal1, "PnlLineHorizontal1")
        Me.PnlLineHorizontal1.BackColor = System.Drawing.Color.Black
        Me.PnlLineHorizontal1.Name = "PnlLineHorizontal1"
        '
        'PnlProductImage
        '
        resources.ApplyResources(Me.PnlProductImage, "PnlProductImage")
        Me.PnlProductImage.Name = "PnlProductImage"
        '
        'PnlLabel
        '
        Me.PnlLabel.BackColor = System.Drawing.Color.White
        Me.PnlLabel.Controls.Add(Me.PnlBorder)
        Me.PnlLabel.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.PnlLabel, "PnlLabel")
        Me.PnlLabel.Name = "PnlLabel"
        '
        'FormLabel
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.PnlLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormLabel"
        Me.ShowIcon = false
        Me.PnlBorder.ResumeLayout(false)
        Me.PnlData.ResumeLayout(false)
        Me.PnlData.PerformLayout
        Me.TlpProduct.ResumeLayout(false)
        Me.TlpProduct.PerformLayout
        Me.TlpCustomer.ResumeLayout(false)
        Me.TlpCustomer.PerformLayout
        Me.PnlLabel.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub

    Friend WithEvents PnlBorder As Panel
    Friend WithEvents PnlData As Panel
    Friend WithEvents PnlLabel As Panel
    Friend WithEvents PnlLineHorizontal1 As Panel
    Friend WithEvents PnlLineVertical1 As Panel
    Friend WithEvents PnlLineHorizontal5 As Panel
    Friend WithEvents PnlLineHorizontal3 As Panel
    Friend WithEvents PnlLineHorizontal2 As Panel
    Friend WithEvents PnlLineVertical4 As Panel
    Friend WithEvents PnlLineVertical3 As Panel
    Friend WithEvents PnlLineVertical2 As Panel
    Friend WithEvents PnlLogo As Panel
    Friend WithEvents LblDate As Label
    Friend WithEvents LblDescr4 As Label
    Friend WithEvents LblDescr3 As Label
    Friend WithEvents LblDescr2 As Label
    Friend WithEvents LblDescr1 As Label
    Friend WithEvents PnlLineHorizontal7 As Panel
    Friend WithEvents LblJob As Label
    Friend WithEvents LblTime As Label
    Friend WithEvents LblDescr6 As Label
    Friend WithEvents LblDescr5 As Label
    Friend WithEvents LblDescrOperator As Label
    Friend WithEvents PnlLineHorizontal4 As Panel
    Friend WithEvents PnlLineHorizontal6 As Panel
    Friend WithEvents LblOperator As Label
    Friend WithEvents LblSerialNumber As Label
    Friend WithEvents LblBatch As Label
    Friend WithEvents PnlBarcode1 As Panel
    Friend WithEvents LblCustomerCity As Label
    Friend WithEvents LblCustomerAddress As Label
    Friend WithEvents LblCustomerName As Label
    Friend WithEvents LblNotes As Label
    Friend WithEvents LblDescr12 As Label
    Friend WithEvents LblDescrCustomer As Label
    Friend WithEvents LblPieces As Label
    Friend WithEvents LblDescr10 As Label
    Friend WithEvents LblTare As Label
    Friend WithEvents LblDescr9 As Label
    Friend WithEvents LblWeight As Label
    Friend WithEvents LblPmu As Label
    Friend WithEvents LblDescr7 As Label
    Friend WithEvents LblDescr8 As Label
    Friend WithEvents PnlBarcode2 As Panel
    Friend WithEvents TlpCustomer As TableLayoutPanel
    Friend WithEvents PnlProductImage As Panel
    Friend WithEvents TlpProduct As TableLayoutPanel
    Friend WithEvents LblProductCode As Label
    Friend WithEvents LblProductName As Label
    Friend WithEvents LblProductCategory As Label
    Friend WithEvents LblProductDescription As Label
End Class
