''' <summary>
''' Parametrarna i indatalagret. Värdena är explicita och står i indatafilen med namn.
''' </summary>
Public Enum enumInPar As Integer
    eVinge_l = 0
    eVinge_h = 1
    eVinge_vinkel = 2
    eVinge_vag_lutning = 3
    eVinge_vag_sr = 4
    eGrund_platta_jord_rad_fik = 5
    eGrund_platta_mark_rad_Koap = 6
    eGrund_platta_mark_zgvy = 7
    eGrund_platta_jord_rad_y = 8
    eGrund_platta_jord_rad_ym = 9
    eVinge_antal_strimlor = 10
    eVinge_rak = 11
    eVinge_rad_Pk = 12
    eBetong_klass = 13
    eLast_antal = 14
    eLast_typ = 15
    eLast_lasttyp = 16
    eLast_varde = 17
End Enum
