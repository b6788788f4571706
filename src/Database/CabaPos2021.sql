-- The price database CABA_POS_2021 on the POS server: FrmStkFiyatDegis compares price types 2 and 3 with its STKFIYAT.
CREATE TABLE STKFIYAT (
    STKFIYSTKKOD varchar(100) NOT NULL,
    STKFIYNO int NOT NULL,
    STKFIYTUTAR decimal(18,4) NOT NULL DEFAULT 0
)
GO
