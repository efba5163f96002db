' Stores a chart's eight pillar values and twelve hidden values in 1-based arrays. AddElement and
' AddHiddenElement fill these arrays in order, and each array has its own write cursor. The
' readers fetch values by slot. Element_Chinese and Element_HanYuPinYin convert slots 1 to 4 as
' Heavenly and slots 5 to 8 as Earthly through Module_Shared. Hidden values are grouped three per
' pillar for GetHiddenElementByPillar. Re_initialize_Basic_Element_Class rewinds both cursors so
' the object can be filled again.
Option Strict Off
Option Explicit On

Public Class Class_Basic_Element

    Private Const MAX_ELEMENT_DATA_ASSUME = 8 'Ignore [0] index in all Class_Element array

    Private mChart4PElementNature(MAX_ELEMENT_DATA_ASSUME) As Integer
    ''' <summary>
    ''' Pillar values are kept in the order AddElement received them.
    ''' </summary>
    Private mChart4OriginalP_HEfmt(MAX_ELEMENT_DATA_ASSUME) As Integer

    '=================================================================
    '  Other useful value::
    '=================================================================
    Private Const MAX_HIDDEN_ELEMENT_ASSUME As Integer = 12
    ''' <summary>
    ''' There are four pillars with three hidden slots each, which is the layout
    ''' GetHiddenElementByPillar relies on.
    ''' </summary>
    Private mChart4OriginalHiddenElement(MAX_HIDDEN_ELEMENT_ASSUME) As Integer

    Public Sub New()
        Re_initialize_Basic_Element_Class()
    End Sub

    ''' <summary>
    ''' Resets both cursors and sets the nature and hidden arrays to -1. mChart4OriginalP_HEfmt is
    ''' not cleared, so its old values stay readable until AddElement overwrites them.
    ''' </summary>
    Public Sub Re_initialize_Basic_Element_Class()
        Dim Loopi As Integer

        CurrentIndex = 1 'Assume we never use index 0 , only 1 to 8
        CurrentHiddenIndex = 1

        For Loopi = 1 To MAX_ELEMENT_DATA_ASSUME
            mChart4PElementNature(Loopi) = -1
        Next Loopi

        For Loopi = 1 To MAX_HIDDEN_ELEMENT_ASSUME
            mChart4OriginalHiddenElement(Loopi) = -1
        Next Loopi

    End Sub


    Private mBirthmonth As Integer

    Private CurrentIndex As Integer
    Private CurrentHiddenIndex As Integer

    Public Function Element(ByVal Index As Integer) As Integer
        ' An index outside 1 to 8 gives -1. An in-range slot that was never filled gives the
        ' Integer default, 0.
        If Index > 0 And Index < 9 Then
            Element = mChart4OriginalP_HEfmt(Index)
        Else
            Element = -1
        End If
    End Function

    Public Function Element_Chinese(ByVal Index As Integer) As String
        If Index < 1 Or Index > MAX_ELEMENT_DATA_ASSUME Then
            Element_Chinese = ""
            Exit Function
        End If

        If Index >= 1 And Index <= 4 Then
            Element_Chinese = Module_Shared.ConvertHEtoChinese(mChart4OriginalP_HEfmt(Index), Class_Enum.ePillarBranchType.Heavenly)
        Else
            Element_Chinese = Module_Shared.ConvertHEtoChinese(mChart4OriginalP_HEfmt(Index), Class_Enum.ePillarBranchType.Earthly)
        End If
    End Function


    Public Function Element_HanYuPinYin(ByVal Index As Integer) As String
        If Index < 1 Or Index > MAX_ELEMENT_DATA_ASSUME Then
            Element_HanYuPinYin = ""
            Exit Function
        End If

        If Index >= 1 And Index <= 4 Then
            Element_HanYuPinYin = Module_Shared.ConvertHEtoHanYuPinYin(mChart4OriginalP_HEfmt(Index), Class_Enum.ePillarBranchType.Heavenly)
        Else
            Element_HanYuPinYin = Module_Shared.ConvertHEtoHanYuPinYin(mChart4OriginalP_HEfmt(Index), Class_Enum.ePillarBranchType.Earthly)
        End If
    End Function

    Public Sub AddElement(ByVal value As Integer)

        ' From the ninth call on, the value is dropped and the cursor stays at 9.
        If CurrentIndex <= MAX_ELEMENT_DATA_ASSUME Then
            mChart4OriginalP_HEfmt(CurrentIndex) = value
            CurrentIndex = CurrentIndex + 1
        End If

    End Sub


    Default Public Property HiddenElement(ByVal Index As Integer) As Integer
        Get
            ' An out-of-range index skips the assignment and returns the Integer default, 0,
            ' rather than -1.
            If Index > 0 And Index < 13 Then
                HiddenElement = mChart4OriginalHiddenElement(Index)
            End If
        End Get
        Set(ByVal Value As Integer)

        End Set
    End Property

    Public Sub AddHiddenElement(ByVal value As String)
        If CurrentHiddenIndex <= MAX_HIDDEN_ELEMENT_ASSUME Then
            ' CInt throws on text that cannot convert to an integer, and the cursor then does not
            ' advance.
            mChart4OriginalHiddenElement(CurrentHiddenIndex) = CInt(value)
            CurrentHiddenIndex = CurrentHiddenIndex + 1
        End If
    End Sub

    Public Function GetHiddenElementByPillar(ByVal PillarCount As Integer, ByVal Index As Integer) As Integer
        ' For example, pillar 2 with index 1 reads slot (2-1)*3+1 = 4, and pillar 4 with index 3
        ' reads slot 12, the last one.
        GetHiddenElementByPillar = mChart4OriginalHiddenElement((PillarCount - 1) * 3 + Index)
    End Function
    Public Function GetHiddenElementByPillar_Chinese(ByVal PillarCount As Integer, ByVal Index As Integer) As String
        ' Converts as Heavenly whatever the pillar.
        GetHiddenElementByPillar_Chinese = Module_Shared.ConvertHEtoChinese(mChart4OriginalHiddenElement((PillarCount - 1) * 3 + Index), Class_Enum.ePillarBranchType.Heavenly)
    End Function

End Class
