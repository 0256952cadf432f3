''' <summary>
''' A user control whose label shows a full name built from three text boxes: last name, first name
''' and initial. The TextChanged handler of each box, and the Load handler, call one shared routine
''' that rebuilds the label text, so the label follows every edit. Three properties read and write
''' the box texts directly. Setting one of them to a new value raises that box's TextChanged event,
''' so the label refreshes too.
''' </summary>
Public Class NameControl

    Private Sub txtFirstName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFirstName.TextChanged
        updateLabelCompleteName()
    End Sub

    Private Sub txtInitial_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInitial.TextChanged
        updateLabelCompleteName()
    End Sub

    Private Sub txtLastName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLastName.TextChanged
        updateLabelCompleteName()
    End Sub

    Private Sub updateLabelCompleteName()

        With New System.Text.StringBuilder

            ' Last name and its comma are added only when the last name is non-empty. For example,
            ' "Muster", "Max", "M" gives "Muster, Max M", while an empty last name gives "Max M".
            If txtLastName.Text.Length > 0 Then
                .Append(txtLastName.Text)
                .Append(", ")
            End If

            .Append(txtFirstName.Text)
            ' The space is always appended, so an empty initial leaves a trailing space, as in
            ' "Max ".
            .Append(" ")
            .Append(txtInitial.Text)

            lblCompleteName.Text = .ToString()

        End With

    End Sub

    ''' <summary>
    ''' These attributes place the property under "Default" in the designer's property grid, with
    ''' its description text.
    ''' </summary>
    <System.ComponentModel.Category("Default"), _
 System.ComponentModel.Description("Legt den Text der TextBox Vorname fest oder ruft diesen ab.")> Public Property FirstName() As String
        Get
            Return Me.txtFirstName.Text
        End Get
        Set(ByVal value As String)
            Me.txtFirstName.Text = value
        End Set
    End Property

    <System.ComponentModel.Category("Default"), _
  System.ComponentModel.Description("Legt den Text der TextBox Initial fest oder ruft diesen ab.")> Public Property Initial() As String
        Get
            Return Me.txtInitial.Text
        End Get
        Set(ByVal value As String)
            Me.txtInitial.Text = value
        End Set
    End Property

    <System.ComponentModel.Category("Default"), _
System.ComponentModel.Description("Legt den Text der TextBox Nachname fest oder ruft diesen ab.")> Public Property LastName() As String
        Get
            Return Me.txtLastName.Text
        End Get
        Set(ByVal value As String)
            Me.txtLastName.Text = value
        End Set
    End Property
    ''' <summary>
    ''' Builds the label once at load, so it matches the boxes' starting texts before any edit.
    ''' </summary>
    Private Sub NameControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        updateLabelCompleteName()
    End Sub
End Class
