Imports XCD
Imports Microsoft.VisualBasic.Compatibility.VB6

Public Class XCD_Client_Form

    Dim objCollection As Collection
    Dim objCar As Car

    ''' <summary>
    ''' The item buttons stay disabled until a file passes IsCarFile.
    ''' </summary>
    Private Sub XCD_Client_Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Instantiating object instances
        objCollection = New Collection
        objCar = New Car

        'Filling combo-box with the list of tags
        cboTagName.Items.Add("Year")
        cboTagName.Items.Add("Make")
        cboTagName.Items.Add("Model")
        cboTagName.Items.Add("Submodel")
        cboTagName.Items.Add("Type")
        cboTagName.Items.Add("Price")
        cboTagName.Items.Add("Country")
        cboTagName.Items.Add("Length")
        cboTagName.Items.Add("Width")
        cboTagName.Items.Add("Height")
        cboTagName.Items.Add("Weight")
        cboTagName.Items.Add("Power")
        cboTagName.Items.Add("Fuel")
        cboTagName.Items.Add("Clearance")
        cboTagName.Items.Add("Tank Volume")
        ' Selecting the first tag means a tag name is already set when Get Value is first pressed.
        cboTagName.SelectedIndex = 0

        'Some method buttons are deactivated until the file has been opened
        btnGetPictureTitle.Enabled = False
        btnShowPicture.Enabled = False
        btnGetValue.Enabled = False

    End Sub

    Private Sub btnSelectCARFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectCARFile.Click

        Dim numOfImages As UInt16
        Dim objDlg As New OpenFileDialog

        'Making sure only CAR-files will be selected
        objDlg.Filter = "CAR Files (*.car)|*.car"
        objDlg.RestoreDirectory = True
        objDlg.Title = "Select Car Collection File"

        If objDlg.ShowDialog() = DialogResult.OK Then

            'Opens the file and displays the contents
            objCollection.FFN = objDlg.FileName
            ' FFN must be set before IsCarFile or any getter is called. A rejected file leaves the
            ' previous display and button states unchanged.
            If objCollection.IsCarFile Then
                numOfImages = objCollection.GetCount
                txtFFN.Text = objDlg.FileName
                txtCollectionTitle.Text = objCollection.GetTitle
                txtCollectionItemCount.Text = numOfImages.ToString
                txtCollectionVersion.Text = objCollection.GetVersion
                txtCollectionXCDVersion.Text = objCollection.GetXCDVersion

                'Sizing of numericUpDown to coincide with number of images available
                nudItem.Minimum = 0
                ' Items are zero-based, so a count of 5 allows indexes 0 to 4.
                nudItem.Maximum = numOfImages - 1

                'Activation of method buttons after file has been opened
                btnGetPictureTitle.Enabled = True
                btnShowPicture.Enabled = True
                btnGetValue.Enabled = True
            Else
                MsgBox("The file is not a CAR file!")
            End If
        End If
    End Sub

    Private Sub btnGetPictureTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetPictureTitle.Click

        txtPictureTitle.Text = objCar.GetPictureTitle(CType(nudItem.Value, UInt16))

    End Sub

    Private Sub btnShowPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowPicture.Click

        Dim intImageWidth As Integer
        Dim intImageHeight As Integer
        Dim picData As stdole.StdPicture
        Dim IntNewHeight As Integer
        Dim heightFactor As Double

        'Gets a picture from the file and extracts its height and width
        picData = objCar.GetPicture(CType(nudItem.Value, UInt16))
        intImageHeight = picData.Height / TwipsPerPixelY
        intImageWidth = picData.Width / TwipsPerPixelX

        'Calculates factor by which to expand/contract the height of the picture
        'so that the aspect ratio after resizing remains the same as before resizing
        heightFactor = picCarImage.Width / intImageWidth
        IntNewHeight = heightFactor * intImageHeight

        'Centres the picture vertically and resizes it
        picCarImage.Top = picCarImage.Location.Y + (picCarImage.Height - IntNewHeight) / 2
        picCarImage.Height = IntNewHeight

        'Shows the picture
        picCarImage.SizeMode = PictureBoxSizeMode.StretchImage
        picCarImage.Image = IPictureToImage(picData)

    End Sub

    ''' <summary>
    ''' The tag name is sent as the combo-box text, so the strings added on load are the keys passed
    ''' to GetValue.
    ''' </summary>
    Private Sub btnGetValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetValue.Click

        'Displays value of tag from file according to which tag is selected from the combo-box
        txtTagValue.Text = objCar.GetValue(CType(nudItem.Value, UInt16), cboTagName.Text)

    End Sub

    Private Sub lnkSite_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSite.LinkClicked

        'Opens the page with more CAR files in default browser
        System.Diagnostics.Process.Start("www.carfiles.example/CE.htm")

    End Sub

End Class
