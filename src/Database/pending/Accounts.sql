-- Needs of the accounts and calls forms (issue 14), for the lead to merge into ESH_Renbeno.sql.
-- Frm_R_Tamas picks R_Tamas.Code_SL_Noe, Code_SL_Elat and Code_SL_Natije from three base lists of their
-- own (ST_Child rows under these kinds; Frm_G_Tamas and MDL_Report_S_Tamas name them with dbo.Get_Child).
-- Z_Select.Noe_SMA wants the three kinds too: R_Tamas_Noe = 119, R_Tamas_Elat = 120, R_Tamas_Natije = 121.
INSERT INTO ST_Child (Code_ST_Child, Name_ST_Child, Code_ST_GH) VALUES (119, N'نوع تماس', 0), (120, N'علت تماس', 0), (121, N'نتیجه تماس', 0)
GO
