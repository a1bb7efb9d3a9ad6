-- Needs of the needy-side forms (issue 13), for the lead to merge into ESH_Renbeno.sql.
-- M_Havale: who received the goods of a slip (0 needy family, 1 contact, 2 direct expense, 3 branch,
-- 4 personnel). Frm_G_Pardakht.3.vb reads it ("case Noe_Faktor ...", "Noe_Faktor = 2"); Frm_M_Havale
-- and Frm_M_Havale_Groh write 0. No table joined with M_Havale has a column of this name.
ALTER TABLE M_Havale ADD Noe_Faktor tinyint DEFAULT 0
GO
