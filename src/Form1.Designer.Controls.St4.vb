Partial Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each field in this class is a Friend WithEvents PictureBox, so code anywhere in the assembly
    ''' can reach it. A handler written with a Handles clause naming a field attaches when a control
    ''' is assigned to that field, and follows the new control whenever the field is reassigned.
    ''' Until an instance is assigned, the field holds Nothing, and reading its members raises a
    ''' NullReferenceException.
    ''' </summary>
    Friend WithEvents PicSt4_Tg0_6 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Tg0_6_Bkf00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Tg0_3_Val00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Tg0_4_Val00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Tg0_3_Val01 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' The Zak2 group pairs one base field with one Bkf00 field and five value fields, Val00
    ''' through Val04. The two-digit suffix counts from 00 within its own base, so a sixth value
    ''' field would be Val05.
    ''' </summary>
    Friend WithEvents PicSt4_Zak2 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Zak2_Bkf00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Zak2_Val00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Zak2_Val01 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Zak2_Val02 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Zak2_Val03 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Zak2_Val04 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' The ten Tg1 fields carry their index 0 to 9 only in the name; they are separate fields
    ''' rather than an array, so looping over them needs an explicitly built list of references.
    ''' </summary>
    Friend WithEvents PicSt4_Tg1_0 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Tg1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Tg1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Tg1_3 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Tg1_4 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Tg1_5 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Tg1_6 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Tg1_7 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Tg1_8 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Tg1_9 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Bkf fields are declared here for Tg1_0 and Tg1_4, so code walking the Tg1 group should test
    ''' for a Bkf field rather than assume one per index.
    ''' </summary>
    Friend WithEvents PicSt4_Tg1_0_Bkf00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Tg1_4_Bkf00 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Tg1_5 has four value fields (Val00 to Val03), Tg1_0 has two, and Tg1_1, Tg1_2, Tg1_4 and
    ''' Tg1_7 have one each. Declaration order here does not follow index order; this has no
    ''' run-time effect because fields are reached by name.
    ''' </summary>
    Friend WithEvents PicSt4_Tg1_0_Val00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Tg1_1_Val00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Tg1_0_Val01 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Tg1_4_Val00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Tg1_5_Val00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Tg1_5_Val01 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Tg1_5_Val02 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Tg1_5_Val03 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Tg1_7_Val00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Tg1_2_Val00 As System.Windows.Forms.PictureBox


    Friend WithEvents PicSt4_Hou0_0 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Hou0_1 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Hou0_2 As System.Windows.Forms.PictureBox


    ''' <summary>
    ''' Both value fields belong to Hou0_1.
    ''' </summary>
    Friend WithEvents PicSt4_Hou0_1_Val00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Hou0_1_Val01 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Fbs3 runs from 0 to 13, fourteen fields. Single-digit indices have no leading zero, so a
    ''' name sort places Fbs3_10 before Fbs3_2.
    ''' </summary>
    Friend WithEvents PicSt4_Fbs3_0 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Fbs3_1 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Fbs3_2 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Fbs3_3 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Fbs3_4 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Fbs3_5 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Fbs3_6 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Fbs3_7 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Fbs3_8 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Fbs3_9 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Fbs3_10 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Fbs3_11 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Fbs3_12 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Fbs3_13 As System.Windows.Forms.PictureBox


    ''' <summary>
    ''' Fbs3_10 carries two Bkf fields, Bkf00 and Bkf01, while Fbs3_13 carries one.
    ''' </summary>
    Friend WithEvents PicSt4_Fbs3_13_Bkf00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Fbs3_10_Bkf00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Fbs3_10_Bkf01 As System.Windows.Forms.PictureBox


    ''' <summary>
    ''' Fbs3_11 has six value fields, Val00 to Val05, more than any other base declared here.
    ''' Fbs3_10 has two, and Fbs3_0, Fbs3_5, Fbs3_6 and Fbs3_8 have one each.
    ''' </summary>
    Friend WithEvents PicSt4_Fbs3_0_Val00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Fbs3_8_Val00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Fbs3_11_Val00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Fbs3_5_Val00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Fbs3_11_Val01 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Fbs3_11_Val02 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Fbs3_11_Val03 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Fbs3_11_Val04 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Fbs3_11_Val05 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Fbs3_10_Val00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Fbs3_10_Val01 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt4_Fbs3_6_Val00 As System.Windows.Forms.PictureBox
End Class
