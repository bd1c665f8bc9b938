''' <summary>
''' Shows the licence text and passes the user's choice to EulaAgree before closing.
''' </summary>
Public Class Eula

    ''' <summary>
    ''' The licence text is set in code after InitializeComponent, replacing the designer's
    ''' placeholder "Label1".
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        'Centralize all the text while the form is being set.

        'This kills a few birds with one stone.  NOW the whole 
        'thing is centralized and hopefully protected from being
        'increased - or decreased - under any circumstance

        Label1.Text = "End User License Agreement" & vbCrLf & vbCrLf & _
                "Distribution:" & vbCrLf & _
                "This program is freeware." & vbCrLf & vbCrLf & _
                "You may reproduce and distribute an unlimited number of copies as long as each copy shall be a true and complete copy including all copyright and trademark notices." & vbCrLf & vbCrLf & _
                "QUANEDEX Sys Info may not be sold or be included in a product or package which intends to receive benefits through the inclusion of this product." & vbCrLf & vbCrLf & _
                "This QUANEDEX Sys Info software and code is the property of SydeRel Software." & vbCrLf & _
                "Any reproduction or modification in whole or in part of the code is strictly prohibited." & vbCrLf & vbCrLf & _
                "Disclaimer:" & vbCrLf & _
                "SydeRel Software will in no way be responsible (in financial or any other terms) for damages (either consequential or incidental) resulting from the use or misuse of QUANEDEX Sys Info." & vbCrLf & vbCrLf & _
                "SydeRel Software will in no way be responsible about the use made with QUANEDEX Sys Info." & vbCrLf & vbCrLf & _
                "QUANEDEX Sys Info version: " & Application.ProductVersion

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '(Wants to use QUANEDEX Sys Info)

        TextBox1.Focus()
        ' The choice is passed on before Close, so it is already set when the form closes.
        EulaAgree(True)
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        '(Does not want to use QUANEDEX Sys Info)

        TextBox1.Focus()
        ' Declining also passes the choice on before Close, so the decline is recorded too.
        EulaAgree(False)
        Me.Close()
    End Sub

    ''' <summary>
    ''' The title is rebuilt at load from the running assembly's version, replacing the designer's
    ''' "Eula".
    ''' </summary>
    Private Sub eula_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set the version number
        Me.Text = "QUANEDEX Sys Info v" & Application.ProductVersion & " - EULA"
    End Sub

End Class
