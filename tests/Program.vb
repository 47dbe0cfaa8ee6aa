<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Reaches the program's windows as its module does, through their default instances. The runner
''' sits in the tests' output folder, so that is Application.StartupPath.
''' </summary>
Friend Module Program
    Friend ReadOnly Here As String = Application.StartupPath

    Friend ReadOnly Property Forms As syvator.My.MyProject.MyForms
        Get
            Return syvator.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Shows the main window once, so that its Load makes the folders and reads the settings.</summary>
    Friend Function MainWindow() As frmmain
        If Not Forms.frmmain.Visible Then Forms.frmmain.Show()
        Return Forms.frmmain
    End Function

    ''' <summary>Writes a text input into the documents folder and loads it as btnBrowseInput does.</summary>
    Friend Function LoadText(ByVal name As String, ByVal indent As Boolean, ByVal removeBlanks As Boolean, ByVal ignoreBreaks As Boolean, ByVal ParamArray lines() As String) As frmmain
        Dim main As frmmain = MainWindow()
        Dim input As String = Path.Combine(Here, "documents", name)
        File.WriteAllLines(input, lines)
        main.loadInput(input)
        main.chkIndent.Checked = indent
        main.chkRemoveBlanks.Checked = removeBlanks
        main.chkIgnoreLineBreak.Checked = ignoreBreaks
        Return main
    End Function
End Module
