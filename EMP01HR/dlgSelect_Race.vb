''' <summary>
''' Picker of a race, opened from the employee form: the place-of-birth picker's list of the races.
''' OK returns the selected race through myRetObj as a Collection with the keys "race_id" and
''' "race_name"; Cancel, or OK on an empty list, returns Nothing.
''' </summary>
Public Class dlgSelect_Race
    Inherits dlgSelect_PlaceofBirth

    Public Sub New()
        MyBase.New()
        mProcedure = "gcMstRace_Select"
        mIdColumn = "race_id"
        mNameColumn = "race_name"
        mNameHeader = "Race"
        Me.Text = "Race List"
    End Sub

    Public Function dlgSetDataRequirementRace(ByVal race_id As String) As Boolean
        mRequirement = race_id
    End Function
End Class
