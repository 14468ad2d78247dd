''' <summary>
''' Checks two members of GlobalVariables: SetIfChanged writes the field and returns True only when
''' the new value differs, and a subscribed callback receives each PropertyChanged event as its name
''' and value.
''' </summary>
Public Class GlobalVariablesTests

    <Fact>
    Public Sub SetIfChangedWritesOnlyADifferentValue()
        Dim field = "a"
        Assert.False(SetIfChanged("a", field))
        Assert.Equal("a", field)
        Assert.True(SetIfChanged("b", field))
        Assert.Equal("b", field)
        ' Nothing differs from "b", so it is still written and reported.
        Assert.True(SetIfChanged(Nothing, field))
        Assert.Null(field)
    End Sub

    <Fact>
    Public Sub SubscribedCallbackReceivesEachPropertyChanged()
        Dim received As New List(Of String)
        SubscribeToPropertyChanged(Sub(name, value) received.Add(name & "=" & value))
        ' The private static PropertyChanged delegate field is read by reflection, so the test can
        ' raise the event directly.
        Dim raise = CType(GetType(GlobalVariables).GetField("PropertyChangedEvent", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), [Delegate])
        raise.DynamicInvoke("Count", 1)
        raise.DynamicInvoke("Name", "x")
        Assert.Equal({"Count=1", "Name=x"}, received)
    End Sub

End Class
