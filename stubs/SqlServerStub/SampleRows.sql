-- A few rows in every table, for trying the program against the stand-in source server.

INSERT INTO Assets (AssetType, TagID, SerialNumber, Disposition, LastUser, DateIn, DateOut, CurrentUser, Make, Model,
    InspectionDate1, InspectionDate2, Misc, CheckedOutFor, CurrentUserID, InspectionDate3, UseDates, Shift,
    CheckedOutLocation, AuthorizedBy, RowTransferred, OutOfService, InServiceDate)
VALUES ('Radio', 'R-100', 'SN-55501', 'In Service', 'jsmith', '2024-01-15 08:30:00', '2024-01-16 17:45:00', 'adoe', 'Motorola', 'APX 6000',
    '2024-02-01 00:00:00', NULL, 'Spare battery', 'Patrol', 2, NULL, 1, 'Day',
    'North Gate', 'Sgt. Vale', 0, 0, '2023-11-20 00:00:00');
INSERT INTO Assets (AssetType, TagID, SerialNumber, Disposition, LastUser, DateIn, DateOut, CurrentUser, Make, Model,
    InspectionDate1, InspectionDate2, Misc, CheckedOutFor, CurrentUserID, InspectionDate3, UseDates, Shift,
    CheckedOutLocation, AuthorizedBy, RowTransferred, OutOfService, InServiceDate)
VALUES ('Vest', 'V-200', NULL, 'Stored', NULL, NULL, NULL, NULL, 'Point Blank', NULL,
    NULL, NULL, NULL, NULL, NULL, NULL, 0, NULL,
    NULL, NULL, 0, 1, NULL);
INSERT INTO Assets (AssetType, TagID, SerialNumber, Disposition, LastUser, DateIn, DateOut, CurrentUser, Make, Model,
    InspectionDate1, InspectionDate2, Misc, CheckedOutFor, CurrentUserID, InspectionDate3, UseDates, Shift,
    CheckedOutLocation, AuthorizedBy, RowTransferred, OutOfService, InServiceDate)
VALUES ('Radio', 'R-101', 'SN-55502', 'Repair', 'bjones', '2024-03-05 06:00:00', '2024-03-05 14:10:30', NULL, 'Motorola', 'APX 6000',
    '2024-03-01 00:00:00', '2024-06-01 00:00:00', NULL, NULL, 3, '2024-09-01 00:00:00', 1, 'Night',
    NULL, 'Lt. Marsh', 0, 0, '2022-05-02 00:00:00');

INSERT INTO AssetTypes (AssetType, RowTransferred) VALUES ('Radio', 0);
INSERT INTO AssetTypes (AssetType, RowTransferred) VALUES ('Vest', 0);
INSERT INTO AssetTypes (AssetType, RowTransferred) VALUES ('Flashlight', NULL);

INSERT INTO Employees (FirstName, LastName, RowTransferred) VALUES ('John', 'Smith', 0);
INSERT INTO Employees (FirstName, LastName, RowTransferred) VALUES ('Ann', 'Doe', 0);
INSERT INTO Employees (FirstName, LastName, RowTransferred) VALUES ('Bob', NULL, 1);
INSERT INTO Employees (FirstName, LastName, RowTransferred) VALUES ('Zoë', 'Ångström', 0);

INSERT INTO Locations (Location, RowTransferred) VALUES ('North Gate', 0);
INSERT INTO Locations (Location, RowTransferred) VALUES ('Armory Room 2', 0);

INSERT INTO Users (UserID, PWHash, LastSuccessfulLogin, Locked, Attempts, PWCreateDate, PWExpireDays,
    InactivityTimeOutMinutes, LoggedIn, PWLength, SecurityLevel, FirstName, LastName, IsAdmin, RowTransferred)
VALUES ('jsmith', '5E884898DA28047151D0E56F8DC6292773603D0D6AABBDD62A11EF721D1542D8', '2024-04-10 09:15:27.123', 0, 0,
    '2024-01-01 00:00:00', 90, 15, 1, 12, 3, 'John', 'Smith', 1, 0);
INSERT INTO Users (UserID, PWHash, LastSuccessfulLogin, Locked, Attempts, PWCreateDate, PWExpireDays,
    InactivityTimeOutMinutes, LoggedIn, PWLength, SecurityLevel, FirstName, LastName, IsAdmin, RowTransferred)
VALUES ('adoe', NULL, NULL, 1, 5, NULL, NULL, NULL, 0, NULL, 1, 'Ann', 'Doe', 0, NULL);
