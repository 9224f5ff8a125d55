' Evaluates a salary formula after turning decimal commas into dots. A formula opening with "#SI["
' picks its true or false branch from the condition's result and resolves nested conditionals by
' recursion. Plain expressions go through InterpretacionFormula. Any step can set the shared
' Cancelar flag to stop the calculation.
Option Strict Off
Option Explicit On
Imports ADODB
Partial Friend Class GSueldos
	Inherits System.Windows.Forms.Form
	
	Private Sub SubCalculoFormula(ByRef Formula As String)
		Dim Posicion As Short
        Dim PosicionUltimoSI As Short
        Dim ParteInvalida As String
		
		
		' Replaces every comma, so "1,5" becomes "1.5"; the loop ends when InStr returns 0.
		Posicion = InStr(1, Formula, ",")
		Do While Posicion 
			Formula = Microsoft.VisualBasic.Left(Formula, Posicion - 1) & "." & Microsoft.VisualBasic.Right(Formula, Len(Formula) - Posicion)
			Posicion = InStr(1, Formula, ",")
		Loop 
		
		
		' Cleared on each call so a stop flagged by an earlier formula does not block this one.
		Cancelar = False
		
		'*********************************************************************************************
		
		If InStr(Formula, "#SI[") Then
			' Assumes the formula starts with "#SI[": the condition runs from position 5 up to the
			' first ";", so "#SI[A>1;B;C]" gives "A>1".
			ParteInvalida = Mid(Formula, 5, InStr(Formula, ";") - 5)
			
			InterpretacionFormulaCondicional(ParteInvalida)
			
			If Cancelar Then
				Exit Sub
			End If
			
			
			If ResultadoFormulaCondicional Then
				' Skips "#SI[", the condition and its ";": with "A>1" the true branch starts at
				' 3+6=9.
				PosicionUltimoSI = Len(ParteInvalida) + 6
				ParteInvalida = Mid(Formula, PosicionUltimoSI, Operacion.FnPuntoComaExterno(Formula, PosicionUltimoSI) - PosicionUltimoSI)
			Else
				' The false branch runs from after the ";" that ends the true branch up to, but not
				' including, the final "]".
				PosicionUltimoSI = Operacion.FnPuntoComaExterno(Formula, InStr(Formula, ";") + 1)
				ParteInvalida = Mid(Formula, PosicionUltimoSI + 1, Len(Formula) - PosicionUltimoSI - 1)
			End If
			
			
			If InStr(ParteInvalida, "#SI[") Then
				'-------------------------------------------------------------------------
                On Error Resume Next
                SubCalculoFormula(ParteInvalida)
				
				' A runtime error anywhere in the recursive chain cancels the calculation and
				' reports the whole formula.
				If Err.Number Then
					Cancelar = True
					MsgBox("La ecuación condicional " & "  " & Formula & "  " & " genera un error de anidación. Pruebe simplificando la ecuación. " & "  " & "error" & " : " & Err.Description, 16)
					'-------------------------------------------------------------------------
				End If
                On Error GoTo 0
			Else
				InterpretacionFormula(ParteInvalida)
			End If
			
			
		Else
			InterpretacionFormula(Formula)
		End If
	End Sub
	
	Private Sub InterpretacionFormula(ByVal Formula As String)
		
        ' Comparison operators are allowed only inside a condition.
        If InStr(Formula, "<") <> 0 Or InStr(Formula, ">") <> 0 Or InStr(Formula, "=") <> 0 Then
            MsgBox("Existe un operador lógico no válido en la fórmula : " & Formula, 16)
            Cancelar = True
            Exit Sub
        Else

            SubReemplazoVariableFuncion(Formula)
            If Cancelar Then Exit Sub

            SubInterpreteEcuacion(Formula, ResultadoFormula)
        End If

    End Sub
	
End Class
