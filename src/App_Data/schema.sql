-- The application's database, on SQLite.
CREATE TABLE SystemSettings (
    MaintenanceMode INTEGER NOT NULL
);
INSERT INTO SystemSettings (MaintenanceMode) VALUES (0);

CREATE TABLE Notifications (
    NotificationID INTEGER PRIMARY KEY,
    NotificationType TEXT NOT NULL,
    Message TEXT
);

CREATE TABLE DebugInfo (
    DebugInfoID INTEGER PRIMARY KEY,
    Details TEXT
);
