Namespace TSE
''' <summary>
''' CTseAPIFactory handles the creation of the proper TSE API object instance, independent from the Tse-Manufacturer.
''' </summary>
''' <remarks>
''' If a manufacturer Wrapper becomes necessary, this should only implement the CTseAPIBase interface.
''' </remarks>
Public Class CTseAPIFactory
    ''' <summary>
    ''' Factory creation function. Currently only supports the SwissBit Wrapper
    ''' </summary>
    ''' <param name="TseManufacturer">Tse Manufacturer as provided per TseProfile Configuration</param>
    ''' <returns>CTseAPIBase derived </returns>
    Public Shared Function Create(TseManufacturer As String) As CTseAPIBase
        ' Matching ignores case, so "Swissbit" also selects the Swissbit driver; a Nothing
        ' manufacturer throws on ToUpper.
        Select Case TseManufacturer.ToUpper
            Case "SWISSBIT"
                Return CTseAPISwissbit.Create
        End Select
        ' Any other manufacturer gets Nothing, so callers must check the result before use.
        Return Nothing
    End Function
End Class
End Namespace
