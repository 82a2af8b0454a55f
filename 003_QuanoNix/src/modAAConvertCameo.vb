' Recolors entities by layer and checks whether any entity sits on layer 1. Both routines work
' through gActiveCAD on the first iEntityCount handles of the shared gTempEHandles array, so the
' caller must fill that array before calling either one.
Imports DevExpress.XtraEditors
Imports PLUSManaged

Module modAAConvertCameo

    Dim sMsg As String = ""
    Dim iResponse As Integer = 0



	''' <summary>
	''' Only layers below 100 are recolored: layer 1 becomes DodgerBlue, 14 Green, 6 Magenta and
	''' every other such layer DimGray. So an entity on layer 14 turns green, one on layer 3 turns
	''' gray, and one on layer 150 keeps its color.
	''' </summary>
	Friend Sub ConvertCameoColors(ByVal iEntityCount As Long)

		Dim i As Long = 0
		Dim lLayerNum As Long = - 1

        Try

		For i = 0 To iEntityCount - 1
			lLayerNum = gActiveCAD.GetLayer(gTempEHandles(i))
			If lLayerNum < 100 Then
				If lLayerNum = 1 Then
					gActiveCAD.SetColor(gTempEHandles(i), System.Drawing.Color.DodgerBlue)
				Else
					If lLayerNum = 14 Then
						gActiveCAD.SetColor(gTempEHandles(i), System.Drawing.Color.Green)
					Else
						If lLayerNum = 6 Then
							gActiveCAD.SetColor(gTempEHandles(i), System.Drawing.Color.Magenta)
						Else
							gActiveCAD.SetColor(gTempEHandles(i), System.Drawing.Color.DimGray)
						End If
					End If
				End If
			End If
		Next i

        Catch ex As Exception
        Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        GeneralError(sProcName, ex)
        End Try

	End Sub

    ''' <summary>
    ''' Stops at the first handle found on layer 1 and returns True. With no match, a count of zero
    ''' or an error before a match it returns False, because bCutLines starts as Nothing.
    ''' </summary>
    Friend Function CheckForCutLines(ByVal iEntityCount As Long) As Boolean

		Dim i As Long = 0
		Dim lLayerNum As Long = - 1
		Dim bCutLines As Boolean = Nothing

		Try

		For i = 0 To iEntityCount - 1
			lLayerNum = gActiveCAD.GetLayer(gTempEHandles(i))
			If lLayerNum = 1 Then
				bCutLines = True
				Exit For
			End If
		Next i

		Catch ex As Exception
        Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
        GeneralError(sProcName, ex)
		End Try

		Return bCutLines

	End Function

End Module
