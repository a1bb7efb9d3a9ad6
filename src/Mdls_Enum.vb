''' <summary>
''' The kinds of aid, as stored in Noe_Komak of the aid views (V_K_Komak, V_K_Bedehi, V_M_Komak) and
''' named by dbo.Get_Noe_Komak; a donor form's kind (Z_SH.Noe_SMA) has the code of its aid.
''' </summary>
Public Enum Noe_Komak
    Cash = 15
    S_Sandogh = 16
    S_Khadamat = 17
    Non_Cash = 18
    Tah = 19
    Other = 20
    S_Gol = 21
    Hamian_Eitam = 22
    Tah_Non_Cash = 23
    Qorbani = 24
    Qabz_M = 25
    Tah_MS = 26
    MT_Cash = 110
    MT_Non = 111
    MT_Other = 114
    MT_Darman = 115
End Enum

''' <summary>The kinds of people of V_Tel (Noe_CRM) and of the map's layers: those of their lists (Z_SH.Noe_SMA).</summary>
Public Enum Noe_Layer_CRM
    Sandogh = CInt(Z_SH.Noe_SMA.K_Sandogh)
    Khayer = CInt(Z_SH.Noe_SMA.K_Khayer)
    Madadjou = CInt(Z_SH.Noe_SMA.M_Madad)
    Tahsildar = CInt(Z_SH.Noe_SMA.S_Tahsildar)
    Doctor = CInt(Z_SH.Noe_SMA.M_Doctor)
End Enum

''' <summary>The other layers of the map (V_Map.Noe_Layer).</summary>
Public Enum Noe_Gorouh_Data
    Shobat = CInt(Z_SH.Noe_SMA.S_Shobe)
End Enum

''' <summary>The kinds of the rows of the union views that MDL_Khayerin writes.</summary>
Public NotInheritable Class Enum_Noe_Komak

    ''' <summary>The donors' aid and debts (V_K_Komak, V_K_Bedehi, V_K_Mande, V_K_ACC; K_Ghabz.Noe_Ghabz).</summary>
    Public Enum Khayerin
        Naghd = Noe_Komak.Cash
        Takhlie = Noe_Komak.S_Sandogh
        KhadamatKhayer = Noe_Komak.S_Khadamat
        Havale = Noe_Komak.Non_Cash
        Tahod = Noe_Komak.Tah
        Other = Noe_Komak.Other
        Taj = Noe_Komak.S_Gol
        Zebh = Noe_Komak.Qorbani
        MTahod = Noe_Komak.Tah_Non_Cash
        S_Takhfif_Bedehi = 27
        S_Takhfif_Pardakht = 28
        S_Bedehi_Ok = 29
    End Enum

    ''' <summary>The financial documents of V_K_ACC.</summary>
    Public Enum Maly
        Maly = 215
    End Enum

End Class
