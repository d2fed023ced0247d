Imports App.Reporting

' The program keeps its state in shared modules and default form instances, so tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>A fresh data folder for each test, as the program lays it out on a first run.</summary>
Module TestData
    ''' <summary>
    ''' Makes an empty folder, points the program's data root, options file and labels folder at it
    ''' and writes the default label sheets (Form_Template.xml) there.
    ''' </summary>
    Function NewDataFolder() As String
        Dim root As String = Path.Combine(Path.GetTempPath(), "belvaza-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(root)
        ReportGridHelper.DataRootPath = root
        ReportGridHelper.OptionsFilePath = Path.Combine(root, "Options.xml")
        ReportGridHelper.LabelsFormsPath = root
        Dim forms As New clsCareForm
        forms.CreateDefaultForms()
        Return root
    End Function
End Module
