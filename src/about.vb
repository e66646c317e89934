Public NotInheritable Class about

#Region " Private Methods "

    ''' <summary>
    ''' Initializes a new instance of the <see cref="about"/> class.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Handles the Load event of the about form.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="System.EventArgs"/> instance 
    ''' containing the event data.</param>
    Private Sub AboutBox_Load(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles MyBase.Load

        ' Set the title of the form.
        Dim ApplicationTitle As String
        If My.Application.Info.Title <> String.Empty Then
            ApplicationTitle = My.Application.Info.Title
        Else
            ApplicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        Me.Text = String.Format(My.Resources.about_Load_Text, ApplicationTitle)

        ' Initialize all of the text displayed on the about form.
        Me.LabelProductName.Text = My.Application.Info.ProductName
        Me.LabelVersion.Text = String.Format(My.Resources.about_Load_Version, _
                                             My.Application.Info.Version.ToString(3))
        Me.LabelCopyright.Text = My.Application.Info.Copyright

        If AppData.sqlite Then
            Me.TextBoxDescription.Text = My.Resources.about_Load_Database & AppData.dbfile & Environment.NewLine & AppData.dbsize
        Else
            Me.TextBoxDescription.Text = My.Resources.about_Load_SqliteInstalled
        End If

    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click

        Me.Close()

    End Sub

#End Region


End Class
