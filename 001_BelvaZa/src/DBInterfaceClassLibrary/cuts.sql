-- The production database's cuts, as ByteIntf (the cut selection, frmIntfCut) reads them.
-- One row per cut and sub-cut. Create it once in the database the Interface options name.
CREATE TABLE cuts (
    cut       varchar(20) NOT NULL,
    subcut    varchar(20) NOT NULL DEFAULT '',
    style     varchar(30) NOT NULL DEFAULT '',
    routing   varchar(30) NOT NULL DEFAULT '',
    issued    date,
    scheduled date,
    projected date,
    finished  boolean NOT NULL DEFAULT false,
    quantity  integer NOT NULL DEFAULT 0,
    PRIMARY KEY (cut, subcut)
);
