''' <summary>
''' Checks that MapFilePathToActivity turns only the exact path "Main.xaml" into a workflow.
''' </summary>
Public Class MapFilePathToActivityTests

    <Fact>
    Public Sub MainXamlGivesItsWorkflow()
        Assert.IsType(Of Practice_Variables.Main)(MapFilePathToActivity("Main.xaml"))
    End Sub

    <Fact>
    Public Sub AnyOtherPathGivesNothing()
        ' The lowercase path gives Nothing, so the match is case-sensitive.
        Assert.Null(MapFilePathToActivity("main.xaml"))
        Assert.Null(MapFilePathToActivity(Nothing))
    End Sub

End Class
