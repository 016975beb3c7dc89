CREATE TABLE history (
    ID INTEGER PRIMARY KEY,
    StartTime DATETIME,
    ActivityTitle NVARCHAR(500),
    ActivityDetails NVARCHAR(3000),
    PlannedDuration INT,
    ActualDuration INT,
    InterruptTime DATETIME,
    PlanID INT,
    DurationUnit NVARCHAR(10),
    ActualFinishTime DATETIME
);

CREATE TABLE TagHistory (
    ID INTEGER PRIMARY KEY,
    TagName NVARCHAR(100),
    HistoryID INT NOT NULL
);
