-- SyvaTo master database on the main server (FrmGuncelle MasterName): users and payment kinds.
CREATE TABLE ISLEMTIP (
    ISLEMKONU int NULL,
    ISLEMNO int NOT NULL,
    ISLEMKOD varchar(100) NULL,
    ISLEMACIKLAMA nvarchar(250) NULL,
    ISLEMTIPI int NULL
)
GO
CREATE TABLE TKULDETAY (
    KULKOD varchar(100) NOT NULL,
    KULADI nvarchar(250) NULL,
    KULSIFRE varchar(100) NULL,
    KULSEVNO int NULL,
    KULDEPARTMAN varchar(100) NULL,
    KULFLAG int NULL,
    KULOZELKOD1 varchar(100) NULL,
    KULOZELKOD2 varchar(100) NULL,
    KULOZELKOD3 varchar(100) NULL,
    KULOZELKOD4 varchar(100) NULL,
    KULOZELKOD5 varchar(100) NULL
)
GO
