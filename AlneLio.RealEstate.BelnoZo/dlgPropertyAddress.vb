' Dialog showing a property lead's address. The constructor keeps the lead, and SetFields copies
' its address, city, state, zip and county into the dialog's controls.
Imports AlneLio.RealEstate.Data.ComonEnum
Imports AlneLio.RealEstate.Data.CollectionClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Public Class dlgPropertyAddress


#Region " Declarations "

    Dim PropertyLead As PropertyleadEntity

#End Region
#Region " Constructors "

    Public Sub New(ByVal value As PropertyleadEntity)

        Me.InitializeComponent()

        ' A Nothing lead is not stored, so the field stays Nothing.
        If value Is Nothing Then
            Exit Sub
        End If

        PropertyLead = value

    End Sub
#End Region

#Region " Methods "

    Protected Sub SetFields()

        With PropertyLead

            txtAddress.Text = .Address
            txtCity.SelectedText = .City
            txtState.Text = .State
            txtZip.Text = .Zip

            txtCounty.Text = .County

        End With

    End Sub

#End Region
#Region " Control Events "

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' Closes the dialog without writing any edited text back to the lead.
        Me.Close()

    End Sub

#End Region

End Class
