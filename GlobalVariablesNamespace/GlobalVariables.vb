Public Module GlobalVariables

    Private Event PropertyChanged(propertyName As String, propertyValue As Object)

    ''' <summary>
    ''' Writes value into the ByRef argument only when Equals reports a difference; returns whether
    ''' it wrote.
    ''' </summary>
    Friend Function SetIfChanged(Of T)(value As T, ByRef field As T) As Boolean
        If Not Object.Equals(value, field) Then
            field = value
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Use this method to subscribe to the PropertyChanged() default event
    ''' together with an expression-bodied lambda function that subscribes to the name/value pair
    ''' </summary>
    ''' <param name="callback">Your call back lambda function expression</param>
    Friend Sub SubscribeToPropertyChanged(callback As Action(Of String, Object))
        ' Each call adds a new handler, so subscribing twice invokes the callback twice.
        AddHandler PropertyChanged, (Sub(name, value) callback(name, value))
    End Sub

End Module
