-- SyvaTo main Obredex database (Program.AnaObredexName): gift vouchers.
CREATE TABLE HEDFISTOPLAM (
    FTREFNO int NOT NULL,
    FTISLTIP int NULL,
    FTTUTAR decimal(18,4) NULL,
    FTISLKOD varchar(100) NULL,
    FTKARTACIK nvarchar(250) NULL,
    FTKARTKOD varchar(100) NULL,
    FTIRSREFNO int NULL
)
GO
CREATE TABLE HEDIYE (
    HEDFISID int IDENTITY(1,1) NOT NULL,
    HEDSIRANO int NULL,
    HEDCARKOD varchar(100) NULL,
    HEDCARUNVAN nvarchar(250) NULL,
    HEDACIKLAMA nvarchar(250) NULL,
    HEDBASKOD varchar(100) NULL,
    HEDBITKOD varchar(100) NULL,
    HEDGECTAR datetime NULL,
    HEDTUTAR decimal(18,4) NOT NULL DEFAULT 0,
    HEDILKTAR datetime NULL,
    HEDILKKULKOD varchar(100) NULL
)
GO
