Imports ESH.Public
Imports ESH.Error
Imports ESH.Data
Partial Module Mdls_Amval

    ''' <summary>
    ''' Fills E_User.Short_z_Obj with one entry per screen or permission. Each entry gets a slot
    ''' number, a name, a Persian caption and a Visible flag. Slot numbers are sparse and grouped by
    ''' area, and any slot not listed here is left untouched. Short_z_Obj must accept every index up
    ''' to 606, the highest slot set below, or indexing fails part way through and later entries
    ''' stay unset.
    ''' </summary>
    Public Sub MDL_Short_Load()
        ' i is declared As Object, so each index and each zID_Sc assignment is converted at run
        ' time, which needs Option Strict Off. An integer literal would give the same slot numbers
        ' with compile-time checking.
        Dim i As Object = 1
        ' zID_Sc is always set from i, so an entry's stored number matches the slot it sits in.
        ' Changing an i value moves both together, and nothing else in this method refers to the
        ' old number.
        E_User.Short_z_Obj(i).zID_Sc = i
        ' The enum's ToString gives the member name, so zName here is the text "K_Khayer".
        ' Renaming a Noe_SMA member changes the name stored for its list entry.
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.K_Khayer.ToString
        ' zCaption takes a Persian string literal and nothing else in the block reads it.
        ' Rewording a caption therefore changes only this text, while zName and zID_Sc for slot 1
        ' stay as they are.
        E_User.Short_z_Obj(i).zCaption = "لیست خیرین"
        ' Each block ends by setting Visible explicitly, either True or False. No entry relies on
        ' whatever value the slot held before this method ran.
        E_User.Short_z_Obj(i).Visible = True

        ' i must be reassigned at the top of every block. If a reassignment is dropped, that block
        ' overwrites the previous slot and its own number is never filled. No slot number repeats
        ' in this method, and a repeat would silently replace the earlier entry.
        i = 2
        ' With i = 2 this line stores 2 in zID_Sc. It runs before zName and zCaption, but the
        ' order inside a block does not matter, because the four assignments write separate fields
        ' of the same slot.
        E_User.Short_z_Obj(i).zID_Sc = i
        ' Form names are plain string literals, so the compiler does not check them against a form
        ' class. Renaming a form leaves this entry pointing at the old name.
        E_User.Short_z_Obj(i).zName = "Frm_K_Khayer"
        ' Slots 1 and 2 form a pair. The odd slot takes the Noe_SMA name and the even slot takes
        ' the matching Frm_ literal, and the two captions differ only in their leading word.
        E_User.Short_z_Obj(i).zCaption = "ثبت خیرین"
        ' Both halves of the pair are visible. Setting one of them to False leaves the other entry
        ' unchanged, because the two entries share no field.
        E_User.Short_z_Obj(i).Visible = True

        ' Slots 3 to 6 repeat the pattern of 1 and 2. For example, i = 3 gives zID_Sc 3 and zName
        ' "K_Sandogh", and i = 4 gives zID_Sc 4 and zName "Frm_K_Sandogh".
        i = 3
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.K_Sandogh.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست صندوق صدقات"
        E_User.Short_z_Obj(i).Visible = True

        i = 4
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_K_Sandogh"
        E_User.Short_z_Obj(i).zCaption = "ثبت صندوق صدقات"
        E_User.Short_z_Obj(i).Visible = True

        ' Slots 5 and 6 use K_Aytam and Frm_K_Aytam, which keeps the odd-list, even-form order
        ' that runs through the first six slots.
        i = 5
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.K_Aytam.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست حامیان ایتام"
        E_User.Short_z_Obj(i).Visible = True

        i = 6
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_K_Aytam"
        E_User.Short_z_Obj(i).zCaption = "ثبت حامیان ایتام"
        E_User.Short_z_Obj(i).Visible = True

        ' Slot 7 breaks the pairing. K_Khayer_KM has no Frm_K_Khayer_KM partner anywhere in this
        ' method, and slot 8 holds an unrelated form name.
        i = 7
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.K_Khayer_KM.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست خیرین مشارکتی"
        E_User.Short_z_Obj(i).Visible = True

        ' Frm_K_Merge at slot 8 is a form-only entry with no Noe_SMA list beside it. It is the
        ' last slot set before the jump to 20.
        i = 8
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_K_Merge"
        E_User.Short_z_Obj(i).zCaption = "ادغام اطلاعات خیرین"
        E_User.Short_z_Obj(i).Visible = True

        ' Receipt and printed-receipt entries use slots 20 to 31. Slots 9 to 19 are not set by
        ' this method.
        i = 20
        ' With i = 20, zID_Sc becomes 20. The gap from 9 to 19 means the numbering of this range
        ' does not continue from the donor block above it.
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_K_G_Sodor"
        E_User.Short_z_Obj(i).zCaption = "صدور قبوض مشارکت"
        E_User.Short_z_Obj(i).Visible = True

        ' Slots 20 and 21 are an issue and collect pair, Frm_K_G_Sodor and Frm_K_G_Vosol. Slots 23
        ' and 24 use the same two suffixes under the Frm_K_S_ prefix.
        i = 21
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_K_G_Vosol"
        E_User.Short_z_Obj(i).zCaption = "وصول قبوض مشارکت"
        E_User.Short_z_Obj(i).Visible = True

        ' Slot 22 sits between the two form pairs. It takes its name from Noe_SMA.K_Ghabz, while
        ' the forms on either side use literals.
        i = 22
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.K_Ghabz.ToString
        E_User.Short_z_Obj(i).zCaption = "مشاهده قبوض مشارکت"
        E_User.Short_z_Obj(i).Visible = True

        i = 23
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_K_S_Sodor"
        E_User.Short_z_Obj(i).zCaption = "صدور قبوض تخلیه صندوق"
        E_User.Short_z_Obj(i).Visible = True

        i = 24
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_K_S_Vosol"
        E_User.Short_z_Obj(i).zCaption = "وصول قبوض تخلیه صندوق"
        E_User.Short_z_Obj(i).Visible = True

        ' Slot 25, Frm_K_G_Ghabz, shares the Frm_K_G_ prefix with slots 20 and 21 but sits after
        ' the S pair. Its number therefore does not follow the G forms it is named with.
        i = 25
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_K_G_Ghabz"
        E_User.Short_z_Obj(i).zCaption = "اصلاح قبوض مشارکت"
        ' An entry with Visible = False is still fully registered with number, name and caption;
        ' only the flag differs.
        E_User.Short_z_Obj(i).Visible = False

        ' The printed-receipt group starts at 26 with the KD_Daste list, and its form Frm_KD_Daste
        ' follows at 27. This is the odd-list, even-form order with the parity flipped from the
        ' first block.
        i = 26
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.KD_Daste.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست دسته قبوض چاپی"
        E_User.Short_z_Obj(i).Visible = True

        i = 27
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_KD_Daste"
        E_User.Short_z_Obj(i).zCaption = "ثبت قبوض چاپی"
        E_User.Short_z_Obj(i).Visible = True

        ' Slots 28 and 29 are form-only entries, Tahvil and Tasvie. Of the two, only 29 is set to
        ' Visible = False.
        i = 28
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_KD_Tahvil"
        E_User.Short_z_Obj(i).zCaption = "تحویل قبوض چاپی"
        E_User.Short_z_Obj(i).Visible = True

        i = 29
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_KD_Tasvie"
        E_User.Short_z_Obj(i).zCaption = "تسویه قبوض چاپی"
        E_User.Short_z_Obj(i).Visible = False

        ' KD_Ghabz at slot 30 and K_Ghabz at slot 22 are two separate Noe_SMA members. Their names
        ' differ only by the D, so the two are easy to confuse when a name is edited.
        i = 30
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.KD_Ghabz.ToString
        E_User.Short_z_Obj(i).zCaption = "عملیات قبوض چاپی"
        E_User.Short_z_Obj(i).Visible = True

        ' Slot 31 is the last entry of this range, and the next block starts at 50. Slots 32 to 49
        ' are therefore not set by this method.
        i = 31
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_KD_Enteghal"
        E_User.Short_z_Obj(i).zCaption = "انتقال قبض چاپی"
        E_User.Short_z_Obj(i).Visible = False

        ' Slots 50 to 76 hold the donation, commitment and order entries. These are mostly pairs
        ' of a Noe_SMA list name and the matching Frm_ form.
        i = 50
        ' From 50 to 67 the pairs put the Noe_SMA list on the even slot and the form on the odd
        ' slot. For example, 50 is K_Takhlie and 51 is Frm_K_Takhlie.
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.K_Takhlie.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست تخلیه صندوق صدقات"
        E_User.Short_z_Obj(i).Visible = True

        i = 51
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_K_Takhlie"
        E_User.Short_z_Obj(i).zCaption = "تخلیه صندوق صدقات"
        E_User.Short_z_Obj(i).Visible = True

        ' The donation pairs at 52 to 57 (Naghd, Other, Havale) have exact counterparts 100 slots
        ' higher. For example, K_Naghd at 52 matches M_Naghd at 152, and Frm_K_Havale at 57
        ' matches Frm_M_Havale at 157.
        i = 52
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.K_Naghd.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست دریافت کمکهای نقدی خیرین"
        E_User.Short_z_Obj(i).Visible = True

        i = 53
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_K_Naghd"
        E_User.Short_z_Obj(i).zCaption = "دریافت کمک نقدی خیرین"
        E_User.Short_z_Obj(i).Visible = True

        i = 54
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.K_Other.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست کمکهای متفرقه خیرین"
        E_User.Short_z_Obj(i).Visible = True

        i = 55
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_K_Other"
        E_User.Short_z_Obj(i).zCaption = "دریافت کمک متفرقه خیرین"
        E_User.Short_z_Obj(i).Visible = True

        i = 56
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.K_Havale.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست کمکهای غیر نقدی خیرین"
        E_User.Short_z_Obj(i).Visible = True

        i = 57
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_K_Havale"
        E_User.Short_z_Obj(i).zCaption = "دریافت کمک غیر نقدی خیرین"
        E_User.Short_z_Obj(i).Visible = True

        ' Commitment pairs appear three times: plain at 58 and 59, with suffix _H at 64 and 65,
        ' and with suffix _M at 66 and 67. Each one pairs a Noe_SMA member with a Frm_ literal of
        ' the same suffix.
        i = 58
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.K_Tahod.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست تعهدات خیرین"
        E_User.Short_z_Obj(i).Visible = True

        i = 59
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_K_Tahod"
        E_User.Short_z_Obj(i).zCaption = "ثبت تعهدات خیرین"
        E_User.Short_z_Obj(i).Visible = True

        ' The Taj pair at 60 and 61 follows the even-list, odd-form order. Only the captions
        ' differ in wording beyond the list and form prefix.
        i = 60
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.K_Taj.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست سفارش تاج گل"
        E_User.Short_z_Obj(i).Visible = True

        i = 61
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_K_Taj"
        E_User.Short_z_Obj(i).zCaption = "ثبت سفارش تاج گل خیرین"
        E_User.Short_z_Obj(i).Visible = True

        i = 62
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.K_Khadamat.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست خدمات به خیرین"
        E_User.Short_z_Obj(i).Visible = True

        ' The list at 62 is named from K_Khadamat, but its form at 63 is Frm_S_Khadamat, with an S
        ' where the other forms in this range have K. A search for Frm_K_Khadamat finds no entry.
        i = 63
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_S_Khadamat"
        E_User.Short_z_Obj(i).zCaption = "ثبت خدمات به خیرین"
        E_User.Short_z_Obj(i).Visible = True

        i = 64
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.K_Tahod_H.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست تعهدات غیر نقدی"
        E_User.Short_z_Obj(i).Visible = True

        i = 65
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_K_Tahod_H"
        E_User.Short_z_Obj(i).zCaption = "ثبت تعهدات غیر نقدی"
        E_User.Short_z_Obj(i).Visible = True

        i = 66
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.K_Tahod_M.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست تعهدات مستمر خیرین"
        E_User.Short_z_Obj(i).Visible = True

        i = 67
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_K_Tahod_M"
        E_User.Short_z_Obj(i).zCaption = "ثبت تعهدات مستمر خیرین"
        E_User.Short_z_Obj(i).Visible = True

        ' Frm_K_Barcode at 68 has no list partner. Slot 69 is not set, so the next block begins at
        ' 70.
        i = 68
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_K_Barcode"
        E_User.Short_z_Obj(i).zCaption = "عملیات قبوض مشارکت"
        E_User.Short_z_Obj(i).Visible = True

        ' The Zebh pair is reversed, with the form at 70 and the list K_Zebh at 71. Slots 72 to 74
        ' are not set.
        i = 70
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_K_Zebh"
        E_User.Short_z_Obj(i).zCaption = "ثبت سفارشات ذبح قربانی"
        E_User.Short_z_Obj(i).Visible = True

        i = 71
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.K_Zebh.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست سفارشات ذبح قربانی"
        E_User.Short_z_Obj(i).Visible = True

        ' Slots 75 and 76 are form-only entries, Frm_K_Sanad and Frm_K_Faktor. Their
        ' beneficiary-side counterparts Frm_M_Sanad and Frm_M_Faktor sit at 215 and 216.
        i = 75
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_K_Sanad"
        E_User.Short_z_Obj(i).zCaption = "ارسال اسناد درآمد به حسابداری"
        E_User.Short_z_Obj(i).Visible = True

        i = 76
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_K_Faktor"
        E_User.Short_z_Obj(i).zCaption = "ارسال کمکهای غیر نقدی به انبار"
        E_User.Short_z_Obj(i).Visible = True

        ' Donor-side reports use slots 80 to 95, and most of them have Visible = False.
        i = 80
        ' Of the sixteen entries from 80 to 95, only 80, 84 and 86 set Visible = True. Each of the
        ' other thirteen sets it to False.
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_G_Khayer"
        E_User.Short_z_Obj(i).zCaption = "گزارش خیرین"
        E_User.Short_z_Obj(i).Visible = True

        ' Report names from 80 to 87 use the plain Frm_G_ prefix. The donation reports 81 to 83
        ' follow the same Komak, Naghd, Havale order as the later beneficiary reports
        ' Frm_G_M_Komak, Frm_G_M_Naghd and Frm_G_M_Havale at 201, 203 and 204.
        i = 81
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_G_Komak"
        E_User.Short_z_Obj(i).zCaption = "گزارش کمکهای خیرین"
        E_User.Short_z_Obj(i).Visible = False

        i = 82
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_G_Naghd"
        E_User.Short_z_Obj(i).zCaption = "گزارش کمکهای نقدی خیرین"
        E_User.Short_z_Obj(i).Visible = False

        i = 83
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_G_Havale"
        E_User.Short_z_Obj(i).zCaption = "گزارش کمکهای غیر نقدی خیرین"
        E_User.Short_z_Obj(i).Visible = False

        i = 84
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_G_Sandogh"
        E_User.Short_z_Obj(i).zCaption = "گزارش صندوق صدقات"
        E_User.Short_z_Obj(i).Visible = True

        i = 85
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_G_Takhlie"
        E_User.Short_z_Obj(i).zCaption = "گزارش تخلیه صندوقها"
        E_User.Short_z_Obj(i).Visible = False

        i = 86
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_G_Aytam"
        E_User.Short_z_Obj(i).zCaption = "گزارش حامیان ایتام"
        E_User.Short_z_Obj(i).Visible = True

        i = 87
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_G_Tahod"
        E_User.Short_z_Obj(i).zCaption = "گزارش تعهد خیرین"
        E_User.Short_z_Obj(i).Visible = False

        ' From 88 to 93 the report names switch to the Frm_G_K_ prefix. Frm_G_Takhlie_Not at 94
        ' goes back to plain Frm_G_.
        i = 88
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_G_K_Ghabz"
        E_User.Short_z_Obj(i).zCaption = "گزارش قبوض مشارکت"
        E_User.Short_z_Obj(i).Visible = False

        i = 89
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_G_K_Khadamat"
        E_User.Short_z_Obj(i).zCaption = "گزارش خدمات خیرین"
        E_User.Short_z_Obj(i).Visible = False

        ' Frm_G_Tahod_M at 90 has no K in its prefix, although it sits among the Frm_G_K_ names at
        ' 88 to 93. A search by prefix must allow for both forms.
        i = 90
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_G_Tahod_M"
        E_User.Short_z_Obj(i).zCaption = "گزارش تعهدات مستمر خیرین"
        E_User.Short_z_Obj(i).Visible = False

        i = 91
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_G_K_Taj"
        E_User.Short_z_Obj(i).zCaption = "گزارش سفارشات تاج گل"
        E_User.Short_z_Obj(i).Visible = False

        i = 92
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_G_K_Zebh"
        E_User.Short_z_Obj(i).zCaption = "گزارش ذبح قربانی"
        E_User.Short_z_Obj(i).Visible = False

        i = 93
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_G_K_SUM"
        E_User.Short_z_Obj(i).zCaption = "گزارش مالی کمکها"
        E_User.Short_z_Obj(i).Visible = False

        i = 94
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_G_Takhlie_Not"
        E_User.Short_z_Obj(i).zCaption = "گزارش صندوقهای تخلیه نشده"
        E_User.Short_z_Obj(i).Visible = False

        i = 95
        E_User.Short_z_Obj(i).zID_Sc = i
        ' Delete_K_Naghd follows neither the Frm_ prefix nor a Noe_SMA member. It is a fixed
        ' string, so a typo here is not caught at compile time.
        E_User.Short_z_Obj(i).zName = "Delete_K_Naghd"
        E_User.Short_z_Obj(i).zCaption = "حذف کمکهای نقدی"
        E_User.Short_z_Obj(i).Visible = False

        ' Slots 100 to 252 hold the beneficiary side, including medical, aid, request, class,
        ' pension and loan entries. Slots 96 to 99 are not set.
        i = 100
        ' The beneficiary block opens with the M_Madad list at 100 and its form at 101. M_Afrad at
        ' 102 has no form partner, and slots 103 to 109 are not set.
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.M_Madad.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست مددجویان"
        E_User.Short_z_Obj(i).Visible = True

        i = 101
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_M_Madad"
        E_User.Short_z_Obj(i).zCaption = "تعریف مددجو"
        E_User.Short_z_Obj(i).Visible = True

        i = 102
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.M_Afrad.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست افراد تحت پوشش"
        E_User.Short_z_Obj(i).Visible = True

        ' Slots 110 to 113 hold two list-then-form pairs, Doctor and Paziresh. Slots 114 to 151
        ' are not set, so the next entry is 152.
        i = 110
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.M_Doctor.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست پزشکان"
        E_User.Short_z_Obj(i).Visible = True

        i = 111
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_M_Doctor"
        E_User.Short_z_Obj(i).zCaption = "تعریف پزشکان"
        E_User.Short_z_Obj(i).Visible = True

        i = 112
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.M_Paziresh.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست پذیرشها"
        E_User.Short_z_Obj(i).Visible = True

        i = 113
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_M_Paziresh"
        E_User.Short_z_Obj(i).zCaption = "پذیرش مددجو"
        E_User.Short_z_Obj(i).Visible = True

        ' With i = 152, zID_Sc is 152 and zName is "M_Naghd", which is the donor slot 52 plus 100
        ' with the K_ prefix swapped for M_.
        i = 152
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.M_Naghd.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست پرداخت کمکهای نقدی مددجویان"
        E_User.Short_z_Obj(i).Visible = True

        i = 153
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_M_Naghd"
        E_User.Short_z_Obj(i).zCaption = "پرداخت کمک نقدی به مددجویان"
        E_User.Short_z_Obj(i).Visible = True

        i = 154
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.M_Other.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست کمکهای متفرقه به مددجویان"
        E_User.Short_z_Obj(i).Visible = True

        i = 155
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_M_Other"
        E_User.Short_z_Obj(i).zCaption = "کمک متفرقه به مددجو"
        E_User.Short_z_Obj(i).Visible = True

        i = 156
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.M_Havale.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست کمکهای غیر نقدی به مددجویان"
        E_User.Short_z_Obj(i).Visible = True

        i = 157
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_M_Havale"
        E_User.Short_z_Obj(i).zCaption = "ثبت کمک غیر نقدی به مددجویان"
        E_User.Short_z_Obj(i).Visible = True

        ' Slots 158 to 163 continue the even-list, odd-form pairs for Darkhast, Mosavabe and
        ' Darman. Each pair uses one Noe_SMA member and one Frm_M_ literal.
        i = 158
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.M_Darkhast.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست درخواستهای مددجویان"
        E_User.Short_z_Obj(i).Visible = True

        i = 159
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_M_Darkhast"
        E_User.Short_z_Obj(i).zCaption = "ثبت درخواست مددجو"
        E_User.Short_z_Obj(i).Visible = True

        i = 160
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.M_Mosavabe.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست مصوبات مددجویان"
        E_User.Short_z_Obj(i).Visible = True

        i = 161
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_M_Mosavabe"
        E_User.Short_z_Obj(i).zCaption = "ثبت مصوبه مددجو"
        E_User.Short_z_Obj(i).Visible = True

        i = 162
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.M_Darman.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست معرفی به پزشکان"
        E_User.Short_z_Obj(i).Visible = True

        i = 163
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_M_Darman"
        E_User.Short_z_Obj(i).zCaption = "ثبت معرفی به پزشک"
        E_User.Short_z_Obj(i).Visible = True

        ' Slots 164 and 165 both take their names from Noe_SMA members, M_Transfer and
        ' M_Transfer_Get, and neither has a Frm_ entry.
        i = 164
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.M_Transfer.ToString
        E_User.Short_z_Obj(i).zCaption = "انتقال پرونده به شعبه دیگر"
        E_User.Short_z_Obj(i).Visible = True

        i = 165
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.M_Transfer_Get.ToString
        E_User.Short_z_Obj(i).zCaption = "پرونده های انتقالی"
        E_User.Short_z_Obj(i).Visible = True

        ' Frm_G_Paziresh at 166 and Frm_G_Class at 167 are report forms placed inside the 160s,
        ' outside the 200 to 214 report range. Both are Visible = True, unlike most entries in
        ' that range.
        i = 166
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_G_Paziresh"
        E_User.Short_z_Obj(i).zCaption = "گزارش پذیرش"
        E_User.Short_z_Obj(i).Visible = True

        i = 167
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_G_Class"
        E_User.Short_z_Obj(i).zCaption = "گزارش کلاسها"
        E_User.Short_z_Obj(i).Visible = True

        ' Slots 180 to 183 are two even-list, odd-form pairs, Madarek and Tahghigh. Slots 168 to
        ' 179 are not set.
        i = 180
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.M_Madarek.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست مدارک و الصاقت پرونده"
        E_User.Short_z_Obj(i).Visible = True

        i = 181
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_M_Madarek"
        E_User.Short_z_Obj(i).zCaption = "ثبت مدارک و الصاقت پرونده"
        E_User.Short_z_Obj(i).Visible = True

        i = 182
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.M_Tahghigh.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست تحقیقات پرونده"
        E_User.Short_z_Obj(i).Visible = True

        i = 183
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_M_Tahghigh"
        E_User.Short_z_Obj(i).zCaption = "ثبت تحقیقات پرونده"
        E_User.Short_z_Obj(i).Visible = True

        ' In this pair the form entry (184) comes before its list entry (185), the reverse of the
        ' usual list-then-form order. The same reversed order is used for the class entries at 186
        ' and 188.
        i = 184
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_M_Tahsili"
        E_User.Short_z_Obj(i).zCaption = "ثبت سوابق آموزشی"
        E_User.Short_z_Obj(i).Visible = True

        i = 185
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.M_Tahsili.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست سوابق آموزشی"
        E_User.Short_z_Obj(i).Visible = True

        i = 186
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_M_Class"
        E_User.Short_z_Obj(i).zCaption = "ثبت برگزارس کلاس"
        E_User.Short_z_Obj(i).Visible = True

        i = 187
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.M_Class.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست برگزاری کلاسها"
        E_User.Short_z_Obj(i).Visible = True

        i = 188
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_M_Class_Attendance"
        E_User.Short_z_Obj(i).zCaption = "ثبت حضور و غیاب"
        E_User.Short_z_Obj(i).Visible = True

        i = 189
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.M_Class_Attendance.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست حضور و غیابها"
        E_User.Short_z_Obj(i).Visible = True

        ' The HG pairs at 190 to 195 follow the even-list, odd-form order for Avamel, Kasr and
        ' Zakhire. Slot 196 is not set.
        i = 190
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.M_HG_Avamel.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست عوامل پرداخت مستمری"
        E_User.Short_z_Obj(i).Visible = True

        i = 191
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_M_HG_Avamel"
        E_User.Short_z_Obj(i).zCaption = "ثبت عوامل پرداخت مستمری"
        E_User.Short_z_Obj(i).Visible = True

        i = 192
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.M_HG_Kasr.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست کسر و اضافات مستمری"
        E_User.Short_z_Obj(i).Visible = True

        i = 193
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_M_HG_Kasr"
        E_User.Short_z_Obj(i).zCaption = "ثبت کسر و اضافات مستمری"
        E_User.Short_z_Obj(i).Visible = True

        i = 194
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.M_HG_Zakhire.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست تنظیمات ذخایر مستمری"
        E_User.Short_z_Obj(i).Visible = True

        i = 195
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_M_HG_Zakhire"
        E_User.Short_z_Obj(i).zCaption = "ثبت تنظیمات ذخایر مستمری"
        E_User.Short_z_Obj(i).Visible = True

        ' Slots 197 to 199 mirror 20 to 22: Frm_M_HG_Sodor and Frm_M_HG_Vosol take the same Sodor
        ' and Vosol suffixes, followed by a Noe_SMA name, M_HG_Fish, which matches K_Ghabz at 22.
        i = 197
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_M_HG_Sodor"
        E_User.Short_z_Obj(i).zCaption = "صدور فیش مستمری مددجویان"
        E_User.Short_z_Obj(i).Visible = True

        i = 198
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_M_HG_Vosol"
        E_User.Short_z_Obj(i).zCaption = "عملیات فیش مستمری مددجویان"
        E_User.Short_z_Obj(i).Visible = True

        i = 199
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.M_HG_Fish.ToString
        E_User.Short_z_Obj(i).zCaption = "مشاهده فیش مستمری"
        E_User.Short_z_Obj(i).Visible = True

        ' Beneficiary reports use slots 200 to 214, and only 200 is visible.
        i = 200
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_G_Madad"
        E_User.Short_z_Obj(i).zCaption = "گزارش مددجویان"
        E_User.Short_z_Obj(i).Visible = True

        ' Every report name from 201 to 214 uses the Frm_G_M_ prefix, and each sets Visible =
        ' False.
        i = 201
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_G_M_Komak"
        E_User.Short_z_Obj(i).zCaption = "گزارش کل کمکها به مددجویان"
        E_User.Short_z_Obj(i).Visible = False

        i = 202
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_G_M_HG"
        E_User.Short_z_Obj(i).zCaption = "گزارش فیش مستمری مددجویان"
        E_User.Short_z_Obj(i).Visible = False

        i = 203
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_G_M_Naghd"
        E_User.Short_z_Obj(i).zCaption = "گزارش کمکهای نقدی مددجویان"
        E_User.Short_z_Obj(i).Visible = False

        i = 204
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_G_M_Havale"
        E_User.Short_z_Obj(i).zCaption = "گزارش کمکهای غیر نقدی مددجویان"
        E_User.Short_z_Obj(i).Visible = False

        i = 205
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_G_M_Tahghigh"
        E_User.Short_z_Obj(i).zCaption = "گزارش تحقیقات پرونده"
        E_User.Short_z_Obj(i).Visible = False

        i = 206
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_G_M_Darkhast"
        E_User.Short_z_Obj(i).zCaption = "گزارش درخواستها"
        E_User.Short_z_Obj(i).Visible = False

        i = 207
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_G_M_Darman"
        E_User.Short_z_Obj(i).zCaption = "گزارش معرفی درمان"
        E_User.Short_z_Obj(i).Visible = False

        i = 208
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_G_M_Tahsili"
        E_User.Short_z_Obj(i).zCaption = "گزارش سوابق آموزشی"
        E_User.Short_z_Obj(i).Visible = False

        i = 209
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_G_M_HG_Kasr"
        E_User.Short_z_Obj(i).zCaption = "گزارش کسر و اضافات حقوق"
        E_User.Short_z_Obj(i).Visible = False

        ' Frm_G_M_Vam at 210 and Frm_G_M_Vam_Kasr at 214 are the report names for the loan entries
        ' at 220 and 224 to 225. They are numbered in the report block, not next to the loan
        ' forms.
        i = 210
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_G_M_Vam"
        E_User.Short_z_Obj(i).zCaption = "گزارش وام"
        E_User.Short_z_Obj(i).Visible = False

        i = 211
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_G_M_Madarek"
        E_User.Short_z_Obj(i).zCaption = "گزارش مدارک مددجویان"
        E_User.Short_z_Obj(i).Visible = False

        i = 212
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_G_M_Other"
        E_User.Short_z_Obj(i).zCaption = "گزارش سایر کمکها به مددجویان"
        E_User.Short_z_Obj(i).Visible = False

        i = 213
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_G_M_Mosavabe"
        E_User.Short_z_Obj(i).zCaption = "گزارش مصوبات"
        E_User.Short_z_Obj(i).Visible = False

        i = 214
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_G_M_Vam_Kasr"
        E_User.Short_z_Obj(i).zCaption = "گزارش سپرده های وام"
        E_User.Short_z_Obj(i).Visible = False

        ' Slot 215 ends the report range. Frm_M_Sanad and Frm_M_Faktor at 215 and 216 repeat the
        ' pair at 75 and 76 with M_ in place of K_.
        i = 215
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_M_Sanad"
        E_User.Short_z_Obj(i).zCaption = "ارسال اسناد هزینه به حسابداری"
        E_User.Short_z_Obj(i).Visible = True

        i = 216
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_M_Faktor"
        E_User.Short_z_Obj(i).zCaption = "ارسال هزینه غیر نقدی به انبار"
        E_User.Short_z_Obj(i).Visible = True

        ' The loan group at 220 to 225 mixes orders: form 220 before list 221, then two
        ' Noe_SMA-only entries at 222 and 223, then form 224 before list 225. Slots 217 to 219 are
        ' not set.
        i = 220
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_M_Vam"
        E_User.Short_z_Obj(i).zCaption = "وام قرض الحسنه"
        E_User.Short_z_Obj(i).Visible = True

        i = 221
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.M_Vam.ToString
        E_User.Short_z_Obj(i).zCaption = "مشاهده وام قرض الحسنه"
        E_User.Short_z_Obj(i).Visible = True

        ' M_Vam_Zamaen at 222 is the only loan entry set to Visible = False. Its neighbours at 221
        ' and 223 are True.
        i = 222
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.M_Vam_Zamaen.ToString
        E_User.Short_z_Obj(i).zCaption = "ضمانت وام قرض الحسنه"
        E_User.Short_z_Obj(i).Visible = False

        i = 223
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.M_Vam_Ghest.ToString
        E_User.Short_z_Obj(i).zCaption = "اقساط وام قرض الحسنه"
        E_User.Short_z_Obj(i).Visible = True

        i = 224
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_M_Vam_Kasr"
        E_User.Short_z_Obj(i).zCaption = "عملیات سپرده وام"
        E_User.Short_z_Obj(i).Visible = True

        i = 225
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.M_Vam_Kasr.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست سپرده های وام"
        E_User.Short_z_Obj(i).Visible = True

        ' Slots 226 to 237 are not set. Sabad at 238 and 239 returns to the list-then-form order.
        i = 238
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.M_Sabad.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست سبد کالاها"
        E_User.Short_z_Obj(i).Visible = True

        i = 239
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_M_Sabad"
        E_User.Short_z_Obj(i).zCaption = "ثبت سبد کالا"
        E_User.Short_z_Obj(i).Visible = True

        ' Frm_M_Havale_Groh at 240 is a form-only entry, separate from the Frm_M_Havale form at
        ' 157. Slots 241 to 244 are not set.
        i = 240
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_M_Havale_Groh"
        E_User.Short_z_Obj(i).zCaption = "حواله گروهی کالا به مددجویان"
        E_User.Short_z_Obj(i).Visible = True

        ' Slots 245 and 250 are both Visible = False, with 246 to 249 unset between them.
        i = 245
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_M_Recode"
        E_User.Short_z_Obj(i).zCaption = "تغییر شماره پرونده مددجویان"
        E_User.Short_z_Obj(i).Visible = False

        ' Frm_M_Taghvim at 250 is a different literal from Frm_ST_G_Taghvim at 451 and from the
        ' Noe_SMA member ST_Taghvim at 454. Each of the three has its own slot.
        i = 250
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_M_Taghvim"
        E_User.Short_z_Obj(i).zCaption = "تقویم توزیع"
        E_User.Short_z_Obj(i).Visible = False

        ' M_Amozeshgah at 251 and its form at 252 are the last beneficiary entries. The highest
        ' slot in this range is therefore 252.
        i = 251
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.M_Amozeshgah.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست آموزشگاهها"
        E_User.Short_z_Obj(i).Visible = True

        i = 252
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_M_Amozeshgah"
        E_User.Short_z_Obj(i).zCaption = "ثبت آموزشگاه"
        E_User.Short_z_Obj(i).Visible = True

        ' Letter entries start at 400, so slots 253 to 399 are not set.
        i = 400
        ' Slots 400 to 402 all take their names from Noe_SMA members. The Frm_ literals for the
        ' send and receive letters come afterwards, at 403 and 404.
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.AN_Contact.ToString
        E_User.Short_z_Obj(i).zCaption = "تعریف مخاطبین"
        E_User.Short_z_Obj(i).Visible = True

        ' AN_Send at 401 is paired with Frm_AN_Send at 403, and AN_Recive at 402 with
        ' Frm_AN_Recive at 404. Each list is two slots away from its form instead of adjacent.
        i = 401
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.AN_Send.ToString
        E_User.Short_z_Obj(i).zCaption = "اصلاح نامه های صادره"
        E_User.Short_z_Obj(i).Visible = True

        i = 402
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.AN_Recive.ToString
        E_User.Short_z_Obj(i).zCaption = "اصلاح نامه های دریافتی"
        E_User.Short_z_Obj(i).Visible = True

        ' zName is the form the caption names: the right granted under a caption opens that form.
        i = 403
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_AN_Send"
        E_User.Short_z_Obj(i).zCaption = "ثبت نامه های صادره"
        E_User.Short_z_Obj(i).Visible = True

        i = 404
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_AN_Recive"
        E_User.Short_z_Obj(i).zCaption = "ثبت نامه های دریافتی"
        E_User.Short_z_Obj(i).Visible = True

        ' Calls, notes, conferences and the 424 and 428 call reports use slots 420 to 428.
        i = 420
        ' Slots 405 to 419 are not set. The call and note pairs at 420 to 423 use S_ for the
        ' Noe_SMA list but Frm_R_ for the form. For example, S_Tamas is at 420 and Frm_R_Tamas at
        ' 421.
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.S_Tamas.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست تماسها"
        E_User.Short_z_Obj(i).Visible = True

        i = 421
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_R_Tamas"
        E_User.Short_z_Obj(i).zCaption = "ثبت تماس ها"
        E_User.Short_z_Obj(i).Visible = True

        i = 422
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.S_Note.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست یادداشتها"
        E_User.Short_z_Obj(i).Visible = True

        i = 423
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_R_Note"
        E_User.Short_z_Obj(i).zCaption = "ثبت یادداشتها"
        E_User.Short_z_Obj(i).Visible = True

        i = 424
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_G_Tamas"
        E_User.Short_z_Obj(i).zCaption = "گزارش تماسها"
        E_User.Short_z_Obj(i).Visible = True

        ' Slots 425 to 427 hold the conference group: the H_Hamayesh list, its Frm_H_Hamayesh
        ' form, and a second form, Frm_H_Operation, with no list of its own.
        i = 425
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.H_Hamayesh.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست همایشها"
        E_User.Short_z_Obj(i).Visible = True

        i = 426
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_H_Hamayesh"
        E_User.Short_z_Obj(i).zCaption = "تعریف همایشها"
        E_User.Short_z_Obj(i).Visible = True

        i = 427
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_H_Operation"
        E_User.Short_z_Obj(i).zCaption = "عملیات اجرایی همایش"
        E_User.Short_z_Obj(i).Visible = True

        ' Of the two call reports, Frm_G_Tamas_Erja at 428 is Visible = False, while Frm_G_Tamas
        ' at 424 is True.
        i = 428
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_G_Tamas_Erja"
        E_User.Short_z_Obj(i).zCaption = "گزارش ارجاعات"
        E_User.Short_z_Obj(i).Visible = False

        ' Slots 448 to 460 hold tools, backup and user settings. MD_Restore_Data at 456 does not
        ' use the Frm_ prefix.
        i = 448
        ' Slots 429 to 447 are not set. The first two tool entries, 448 and 449, are both Visible
        ' = False, and from 450 to 460 every entry is True.
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.S_Costume_View.ToString
        E_User.Short_z_Obj(i).zCaption = "لیستهای سفارشی"
        E_User.Short_z_Obj(i).Visible = False

        i = 449
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_Import_Excell"
        E_User.Short_z_Obj(i).zCaption = "دریافت از روی اکسل"
        E_User.Short_z_Obj(i).Visible = False

        i = 450
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_Map"
        E_User.Short_z_Obj(i).zCaption = "موقعیت یاب مکانی"
        E_User.Short_z_Obj(i).Visible = True

        i = 451
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_ST_G_Taghvim"
        E_User.Short_z_Obj(i).zCaption = "تقویم"
        E_User.Short_z_Obj(i).Visible = True

        ' Captions from 452 through 460 are written with the Arabic code points for yeh and kaf,
        ' not the Persian ones used in most earlier captions. Any code that matches entries by
        ' caption text has to use the exact characters stored here.
        i = 452
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_ST_Setting"
        E_User.Short_z_Obj(i).zCaption = "تنظيمات برنامه"
        E_User.Short_z_Obj(i).Visible = True

        i = 453
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_ST_Back_UP_Setting"
        E_User.Short_z_Obj(i).zCaption = "تنظيمات پشتيانگيري"
        E_User.Short_z_Obj(i).Visible = True

        ' ST_Taghvim at 454 is a Noe_SMA member placed between two Frm_ST_ literals, so the tool
        ' block mixes enum-derived and literal names without a fixed order.
        i = 454
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.ST_Taghvim.ToString
        E_User.Short_z_Obj(i).zCaption = "تعريف مناسبتها"
        E_User.Short_z_Obj(i).Visible = True

        i = 455
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_ST_Back_Up"
        E_User.Short_z_Obj(i).zCaption = "پشتيبانگيري از اطلاعات"
        E_User.Short_z_Obj(i).Visible = True

        i = 456
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "MD_Restore_Data"
        E_User.Short_z_Obj(i).zCaption = "بازيابي اطلاعات"
        E_User.Short_z_Obj(i).Visible = True

        i = 457
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_ST_SQL"
        E_User.Short_z_Obj(i).zCaption = "SQL پردازشگر فرامين"
        E_User.Short_z_Obj(i).Visible = True

        ' User_Setting at 458 and Frm_ST_User_Setting at 460 are different strings. Changing the
        ' enum member renames only slot 458.
        i = 458
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.User_Setting.ToString
        E_User.Short_z_Obj(i).zCaption = "تعريف كاربران"
        E_User.Short_z_Obj(i).Visible = True

        i = 459
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_ST_G_User"
        E_User.Short_z_Obj(i).zCaption = "گزارش كاربران"
        E_User.Short_z_Obj(i).Visible = True

        i = 460
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_ST_User_Setting"
        E_User.Short_z_Obj(i).zCaption = "تغيير مشخصات كاربر"
        E_User.Short_z_Obj(i).Visible = True

        ' Base definitions use slots 461 to 479, covering collectors, boxes, accounts, branches,
        ' banks and the fiscal period. Slot 469 is not set.
        i = 461
        ' The base definitions from 461 to 468 pair an odd-slot Noe_SMA list with an even-slot
        ' Frm_S_ form. For example, S_Tahsildar is at 461 and Frm_S_Tahsildar at 462.
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.S_Tahsildar.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست تحصیلداران"
        E_User.Short_z_Obj(i).Visible = True

        i = 462
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_S_Tahsildar"
        E_User.Short_z_Obj(i).zCaption = "ثبت تحصیلداران"
        E_User.Short_z_Obj(i).Visible = True

        i = 463
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.S_Sandogh.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست صندوقها"
        E_User.Short_z_Obj(i).Visible = True

        i = 464
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_S_Sandogh"
        E_User.Short_z_Obj(i).zCaption = "تعریف صندوقها"
        E_User.Short_z_Obj(i).Visible = True

        i = 465
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.S_Hesab.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست حسابها و سرفصل ها"
        E_User.Short_z_Obj(i).Visible = True

        i = 466
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_S_Hesab"
        E_User.Short_z_Obj(i).zCaption = "تعریف حساب و سرفصل"
        E_User.Short_z_Obj(i).Visible = True

        i = 467
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.S_Shobe.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست شعبات"
        ' Slot 467 is the branch list and 468 its form. The separate branch list at 478 uses
        ' another Noe_SMA member, S_Shobe_List.
        E_User.Short_z_Obj(i).Visible = True

        i = 468
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_S_Shobe"
        E_User.Short_z_Obj(i).zCaption = "تعریف شعبات"
        E_User.Short_z_Obj(i).Visible = True

        ' S_Khadamat_List at 470 and S_Anbar at 471 have no form entries. S_Khadamat_List is also
        ' a different name from the Frm_S_Khadamat literal at slot 63.
        i = 470
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.S_Khadamat_List.ToString
        E_User.Short_z_Obj(i).zCaption = "تعریف خدمات"
        E_User.Short_z_Obj(i).Visible = True

        i = 471
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.S_Anbar.ToString
        E_User.Short_z_Obj(i).zCaption = "مشاهده انبارها"
        E_User.Short_z_Obj(i).Visible = True

        ' S_Bank at 472 and Frm_S_Bank at 473 return to the list-then-form order, this time with
        ' the list on the even slot.
        i = 472
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.S_Bank.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست حسابهای بانکی"
        E_User.Short_z_Obj(i).Visible = True

        i = 473
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_S_Bank"
        E_User.Short_z_Obj(i).zCaption = "تعریف حسابهای بانکی"
        E_User.Short_z_Obj(i).Visible = True

        ' Frm_A_T_Kala at 474 is the only name in this method with the Frm_A_ prefix. Both 474 and
        ' 475 are Visible = False.
        i = 474
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_A_T_Kala"
        E_User.Short_z_Obj(i).zCaption = "تعریف کالا"
        E_User.Short_z_Obj(i).Visible = False

        i = 475
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_S_ADD_Convert"
        E_User.Short_z_Obj(i).zCaption = "جابجایی آدرسها"
        E_User.Short_z_Obj(i).Visible = False

        i = 476
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.S_Dore.ToString
        E_User.Short_z_Obj(i).zCaption = "تعریف دوره مالی"
        E_User.Short_z_Obj(i).Visible = True

        ' Frm_Web_Send at 477 is a form-only entry in the middle of the base definitions. It has
        ' no Noe_SMA list beside it.
        i = 477
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_Web_Send"
        E_User.Short_z_Obj(i).zCaption = "ارسال به سامانه ملی مددجویان"
        E_User.Short_z_Obj(i).Visible = True

        i = 478
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.S_Shobe_List.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست شعبات مرکز"
        E_User.Short_z_Obj(i).Visible = True

        ' User_List at 479 and User_Setting at 458 are different Noe_SMA members, each with its
        ' own slot.
        i = 479
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.User_List.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست ساده كاربران"
        E_User.Short_z_Obj(i).Visible = False

        ' Email and SMS entries use slots 480 to 498. Slot 491 is not set.
        i = 480
        ' All six entries from 480 to 485 set Visible = False. From 486 the flags become mostly
        ' True, and 488 is the only False among 486 to 495.
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_Email_Send"
        E_User.Short_z_Obj(i).zCaption = "ارسال ايميل"
        E_User.Short_z_Obj(i).Visible = False

        i = 481
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_Email_Setting"
        E_User.Short_z_Obj(i).zCaption = "تنظیمات عمومی ایمیل"
        E_User.Short_z_Obj(i).Visible = False

        i = 482
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_Email_Recive"
        E_User.Short_z_Obj(i).zCaption = "دریافت ایمیل از سرور"
        E_User.Short_z_Obj(i).Visible = False

        i = 483
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_Email_Recive_List"
        E_User.Short_z_Obj(i).zCaption = "ایمیل های دریافتی"
        E_User.Short_z_Obj(i).Visible = False

        i = 484
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_ST_User_Email"
        E_User.Short_z_Obj(i).zCaption = "تنظيمات ايميل كاربر"
        E_User.Short_z_Obj(i).Visible = False

        i = 485
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_SMS_Setting"
        E_User.Short_z_Obj(i).zCaption = "تنظیمات مودم"
        E_User.Short_z_Obj(i).Visible = False

        ' SMS_Panel at 486 is a Noe_SMA member without the S_ prefix, while S_SMS_Setting_Send at
        ' 492 has it. Both are enum-derived, so both follow any rename of their member.
        i = 486
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.SMS_Panel.ToString
        E_User.Short_z_Obj(i).zCaption = "تعريف پنل اينترنتي"
        E_User.Short_z_Obj(i).Visible = True

        i = 487
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_SMS_Internet"
        E_User.Short_z_Obj(i).zCaption = "تنظیمات سامانه اينترنتي"
        E_User.Short_z_Obj(i).Visible = True

        ' Frm_SMS_All at 488 is Visible = False, while the neighbouring SMS forms at 487 and 489
        ' are True.
        i = 488
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_SMS_All"
        E_User.Short_z_Obj(i).zCaption = "ارسال گروهي پيامك"
        E_User.Short_z_Obj(i).Visible = False

        i = 489
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_SMS_Send_List"
        E_User.Short_z_Obj(i).zCaption = "صندوق ارسال پيامك"
        E_User.Short_z_Obj(i).Visible = True

        i = 490
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_SMS_G_Send"
        E_User.Short_z_Obj(i).zCaption = "گزارش پيامهاي ارسالي"
        E_User.Short_z_Obj(i).Visible = True

        ' S_SMS_Setting_Send is a Noe_SMA member, so this name follows the enum.
        i = 492
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.S_SMS_Setting_Send.ToString
        E_User.Short_z_Obj(i).zCaption = "تنظیمات پیامک هوشمند"
        E_User.Short_z_Obj(i).Visible = True

        i = 493
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_SMS_Status"
        E_User.Short_z_Obj(i).zCaption = "وضعیت پیامها"
        E_User.Short_z_Obj(i).Visible = True

        ' Frm_SMS_Send_Excell at 494 and Frm_Import_Excell at 449 share the same spelling of the
        ' Excell suffix. A search by that suffix finds both entries.
        i = 494
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_SMS_Send_Excell"
        E_User.Short_z_Obj(i).zCaption = "ارسال گروهی پیامک از فایل اکسل"
        E_User.Short_z_Obj(i).Visible = True

        i = 495
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_SMS_Recive_List"
        E_User.Short_z_Obj(i).zCaption = "صندوق پیامهای دریافتی"
        E_User.Short_z_Obj(i).Visible = True

        ' FTP backup entries use slots 496 to 498. Only the backup form at 496 is visible.
        i = 496
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_FTP_Back"
        E_User.Short_z_Obj(i).zCaption = "پشتيبانگيري بر روی سرور FTP"
        E_User.Short_z_Obj(i).Visible = True

        i = 497
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.FTP_Server.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست تنظیمات سرور FTP"
        E_User.Short_z_Obj(i).Visible = False

        i = 498
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_FTP_Server"
        E_User.Short_z_Obj(i).zCaption = "تنظیمات سرور FTP"
        E_User.Short_z_Obj(i).Visible = False

        ' Slots 501 to 518 carry names such as User_Delete, MSH_Print, IS_Tavalod_Madad and
        ' Visible_SMS. None of these is a Frm_ form name or a Noe_SMA member, so they are only
        ' checked as strings. User_SMS at 506 is the only entry in this range with Visible = True.
        i = 501
        ' User_Delete at 501 starts a run of five User_ names, 501 to 505, each set to Visible =
        ' False.
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "User_Delete"
        E_User.Short_z_Obj(i).zCaption = "اجازه حذف اطلاعات"
        E_User.Short_z_Obj(i).Visible = False

        i = 502
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "User_BGN"
        E_User.Short_z_Obj(i).zCaption = "اجازه بايگاني اطلاعات"
        E_User.Short_z_Obj(i).Visible = False

        i = 503
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "User_Edit"
        E_User.Short_z_Obj(i).zCaption = "اجازه اصلاح اطلاعات"
        E_User.Short_z_Obj(i).Visible = False

        i = 504
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "User_New"
        E_User.Short_z_Obj(i).zCaption = "اجازه ايجاد اطلاعات"
        E_User.Short_z_Obj(i).Visible = False

        i = 505
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "User_Report"
        E_User.Short_z_Obj(i).zCaption = "اجازه گزارشگيري"
        E_User.Short_z_Obj(i).Visible = False

        i = 506
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "User_SMS"
        E_User.Short_z_Obj(i).zCaption = "ارسال پيامك"
        E_User.Short_z_Obj(i).Visible = True

        ' User_Report_Edit at 507 and User_Report_Save at 508 extend User_Report at 505 but get
        ' their own slots. Setting one of them does not change the entry at 505.
        i = 507
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "User_Report_Edit"
        E_User.Short_z_Obj(i).zCaption = "اجازه اصلاح گزارشات"
        E_User.Short_z_Obj(i).Visible = False

        i = 508
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "User_Report_Save"
        E_User.Short_z_Obj(i).zCaption = "اجازه مديريت گزارشات"
        E_User.Short_z_Obj(i).Visible = False

        i = 509
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "User_SMS_Timer"
        E_User.Short_z_Obj(i).zCaption = "اجازه دریافت پيامك"
        E_User.Short_z_Obj(i).Visible = False

        ' The Visible_ prefix in zName is only text. Visible_SMS, Visible_Email, Visible_Chat and
        ' Visible_Chart at 510 to 512 and 518 all set the Visible field to False.
        i = 510
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Visible_SMS"
        E_User.Short_z_Obj(i).zCaption = "مشاهده سامانه پیامک"
        E_User.Short_z_Obj(i).Visible = False

        i = 511
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Visible_Email"
        E_User.Short_z_Obj(i).zCaption = "مشاهده سامانه ایمیل"
        E_User.Short_z_Obj(i).Visible = False

        i = 512
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Visible_Chat"
        E_User.Short_z_Obj(i).zCaption = "مشاهده سامانه پیام رسان"
        E_User.Short_z_Obj(i).Visible = False

        ' MSH_Print and MSH_Export at 513 and 514 are the only names with the MSH_ prefix. Both
        ' are Visible = False.
        i = 513
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "MSH_Print"
        E_User.Short_z_Obj(i).zCaption = "چاپ لیستها"
        E_User.Short_z_Obj(i).Visible = False

        i = 514
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "MSH_Export"
        E_User.Short_z_Obj(i).zCaption = "خروجی اکسل لیستها"
        E_User.Short_z_Obj(i).Visible = False

        ' The three IS_Tavalod_ entries at 515 to 517 differ only in their last word (Madad,
        ' Khayer, Other), and all are Visible = False.
        i = 515
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "IS_Tavalod_Madad"
        E_User.Short_z_Obj(i).zCaption = "لیست تولد مددجویان"
        E_User.Short_z_Obj(i).Visible = False

        i = 516
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "IS_Tavalod_Khayer"
        E_User.Short_z_Obj(i).zCaption = "لیست تولد خیرین"
        E_User.Short_z_Obj(i).Visible = False

        i = 517
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "IS_Tavalod_Other"
        E_User.Short_z_Obj(i).zCaption = "لیست تولد سفارشی"
        E_User.Short_z_Obj(i).Visible = False

        i = 518
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Visible_Chart"
        E_User.Short_z_Obj(i).zCaption = "مشاهده چارت درآمد هزینه"
        E_User.Short_z_Obj(i).Visible = False

        ' Finance and cheque entries use slots 530 to 548. Slots 546 to 548 are the between-branch
        ' entries, each named from its Noe_SMA member.
        i = 530
        ' Slots 519 to 529 are not set. Frm_S_Check at 530 has its Noe_SMA list S_Check at 543,
        ' thirteen slots later, not next to it.
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_S_Check"
        E_User.Short_z_Obj(i).zCaption = "عملیات چک"
        E_User.Short_z_Obj(i).Visible = True

        i = 531
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.S_Pardakht.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست اسناد مالی"
        E_User.Short_z_Obj(i).Visible = True

        ' S_Pardakht_Check at 532 is a separate Noe_SMA member from S_Pardakht at 531. The form
        ' for the 531 list, Frm_S_Pardakht, is at 538.
        i = 532
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.S_Pardakht_Check.ToString
        E_User.Short_z_Obj(i).zCaption = "حذف و اصلاح عملیات چک"
        E_User.Short_z_Obj(i).Visible = True

        i = 533
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_G_Pardakht"
        E_User.Short_z_Obj(i).zCaption = "گزارش دریافت و پرداخت مالی"
        E_User.Short_z_Obj(i).Visible = True

        ' S_Maly_Check at 534 and Frm_S_Maly_Check at 535 share a suffix but not a flag: 534 is
        ' Visible = True and 535 is False.
        i = 534
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.S_Maly_Check.ToString
        E_User.Short_z_Obj(i).zCaption = "حذف و اصلاح خطایابی مالی"
        E_User.Short_z_Obj(i).Visible = True

        i = 535
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_S_Maly_Check"
        E_User.Short_z_Obj(i).zCaption = "تعریف فرمول خطایابی مالی"
        E_User.Short_z_Obj(i).Visible = False

        ' Slots 536 and 537 are both Visible = False. Slots 538 to 548 are all True.
        i = 536
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.S_Personel.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست پرسنل"
        E_User.Short_z_Obj(i).Visible = False

        i = 537
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_S_Sanad_Maly"
        E_User.Short_z_Obj(i).zCaption = "ارسال اسناد مالی به حسابداری"
        E_User.Short_z_Obj(i).Visible = False

        i = 538
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_S_Pardakht"
        E_User.Short_z_Obj(i).zCaption = "سند مالی"
        E_User.Short_z_Obj(i).Visible = True

        i = 539
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_G_Anbar"
        E_User.Short_z_Obj(i).zCaption = "گزارش انبار"
        E_User.Short_z_Obj(i).Visible = True

        i = 540
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_G_Mali"
        E_User.Short_z_Obj(i).zCaption = "گزارش مالی"
        E_User.Short_z_Obj(i).Visible = True

        ' The cheque-book pair is form-first: Frm_S_Check_Daste at 541 comes before the
        ' S_Check_Daste list at 542.
        i = 541
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_S_Check_Daste"
        E_User.Short_z_Obj(i).zCaption = "تعریف دسته چک"
        E_User.Short_z_Obj(i).Visible = True

        i = 542
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.S_Check_Daste.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست دسنه چک"
        E_User.Short_z_Obj(i).Visible = True

        i = 543
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.S_Check.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست چکها"
        E_User.Short_z_Obj(i).Visible = True

        ' S_Check_VV at 544 and S_Check_VS at 545 differ only in their last letter. A swapped
        ' rename would exchange the two names while their captions stay in place.
        i = 544
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.S_Check_VV.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست چکهای وارده"
        E_User.Short_z_Obj(i).Visible = True

        i = 545
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.S_Check_VS.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست چکهای صادره"
        E_User.Short_z_Obj(i).Visible = True

        ' The three between-branch entries at 546 to 548 end with the Sync_ suffixes Maly, KH and
        ' MH. They are the last slots set before the Android block.
        i = 546
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.S_Sync_Maly.ToString
        E_User.Short_z_Obj(i).zCaption = "بین شعب-مالی"
        E_User.Short_z_Obj(i).Visible = True

        i = 547
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.S_Sync_KH.ToString
        E_User.Short_z_Obj(i).zCaption = "بین شعب-حواله ورودی"
        E_User.Short_z_Obj(i).Visible = True

        i = 548
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.S_Sync_MH.ToString
        E_User.Short_z_Obj(i).zCaption = "بین شعب-حواله خروجی"
        E_User.Short_z_Obj(i).Visible = True

        ' Android entries use slots 600 to 606, and every one of them has Visible = False.
        i = 600
        ' Slots 549 to 599 are not set. The Android block opens with the form at 600 ahead of its
        ' list Android_Users at 601.
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_Android_Users"
        E_User.Short_z_Obj(i).zCaption = "ثبت کاربر اندروید"
        E_User.Short_z_Obj(i).Visible = False

        i = 601
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.Android_Users.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست کاربران اندروید"
        E_User.Short_z_Obj(i).Visible = False

        ' Android_User_Login at 602 and Android_User_Invalid at 603 are list-only entries with no
        ' Frm_ partner.
        i = 602
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.Android_User_Login.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست ورود کاربران اندروید"
        E_User.Short_z_Obj(i).Visible = False

        i = 603
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = Z_SH.Noe_SMA.Android_User_Invalid.ToString
        E_User.Short_z_Obj(i).zCaption = "لیست خطای ورود اندروید"
        E_User.Short_z_Obj(i).Visible = False

        i = 604
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_Android_Setting"
        E_User.Short_z_Obj(i).zCaption = "تنظیمات سامانه اندروید"
        E_User.Short_z_Obj(i).Visible = False

        i = 605
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_Android_GPS"
        E_User.Short_z_Obj(i).zCaption = "موقعیت مکانی تحصیلداران"
        E_User.Short_z_Obj(i).Visible = False

        ' Slot 606 is the highest index written. Any slot added above it must also fit inside
        ' Short_z_Obj, and can be numbered freely as long as no existing number is reused.
        i = 606
        E_User.Short_z_Obj(i).zID_Sc = i
        E_User.Short_z_Obj(i).zName = "Frm_Android_Chat"
        E_User.Short_z_Obj(i).zCaption = "ارسال پیام به تحصیلداران"
        E_User.Short_z_Obj(i).Visible = False
    End Sub

End Module
