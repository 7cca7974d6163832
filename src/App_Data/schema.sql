-- The ScramblePad PIN store: one PIN for each account.
CREATE TABLE ScramblePadPins (
    UserName VARCHAR(256) NOT NULL PRIMARY KEY,
    PinNo VARCHAR(4) NOT NULL
);
