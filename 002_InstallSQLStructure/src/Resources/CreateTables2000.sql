CREATE TABLE PJ_ErrorType (
    i int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    ErrorName nvarchar(50) NULL,
    ErrorIcon image NULL
)
GO
CREATE TABLE PJ_Prog (
    i int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    ProgrammerName nvarchar(50) NULL,
    ProgrammerIcon image NULL
)
GO
CREATE TABLE PJ_Project (
    i int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    ProjectName nvarchar(50) NULL,
    ProjectIcon image NULL
)
GO
CREATE TABLE PJ_Error (
    i int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    TesterDirectComment ntext NULL,
    ToErrorType int NULL,
    ToProject int NULL,
    ToProgrammer int NULL,
    CreateSignature nvarchar(50) NULL,
    CreateDate datetime NULL,
    CONSTRAINT FK_PJ_Error_PJ_ErrorType FOREIGN KEY (ToErrorType) REFERENCES PJ_ErrorType (i),
    CONSTRAINT FK_PJ_Error_PJ_Project FOREIGN KEY (ToProject) REFERENCES PJ_Project (i),
    CONSTRAINT FK_PJ_Error_PJ_Programmer FOREIGN KEY (ToProgrammer) REFERENCES PJ_Prog (i)
)
GO
CREATE TABLE PJ_Comment (
    i int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    ToError int NOT NULL,
    PrgURLComment nvarchar(300) NULL,
    PrgDirectComment ntext NULL,
    PrgSignature nvarchar(50) NULL,
    PrgDate datetime NULL,
    AttachFile image NULL,
    AttachName nvarchar(300) NULL,
    CONSTRAINT FK_PJ_Comment_PJ_Error FOREIGN KEY (ToError) REFERENCES PJ_Error (i)
)
GO
CREATE TABLE PJ_StateLog (
    i int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    ToError int NOT NULL,
    StateDate datetime NULL,
    StateSignature nvarchar(50) NULL,
    OldProg int NULL,
    OldProj int NULL,
    OldType int NULL,
    NewProg int NULL,
    NewProj int NULL,
    NewType int NULL
)
GO
