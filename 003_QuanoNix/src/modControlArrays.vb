''' <summary>
''' The controls that the shared help-tree builders fill, handed over by the form that shows them.
''' </summary>
Module modControlArrays

    ''' <summary>
    ''' The help tree that SetLearnPDSHelpTree fills (frmLearn's tvContents once it has loaded).
    ''' </summary>
    Friend tvContents As TreeView

    ''' <summary>
    ''' Hands frmLearn's tree to the help-tree builders.
    ''' </summary>
    Friend Sub LoadLearnControlArrays()
        Try
            tvContents = frmLearn.tvContents
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

End Module
