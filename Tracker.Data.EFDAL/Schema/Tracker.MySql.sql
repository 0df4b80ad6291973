-- The Tracker database on MySQL / MariaDB: the tables of the data layer (DataEntities.MySql.ssdl) with their audit
-- columns, and the status "created" (ID 1) that new tasks start with.
-- Safe to run again: it only creates what is missing. Statements end with a semicolon, comments hold none.

CREATE TABLE IF NOT EXISTS `StatusDomain` (
  `ID` int NOT NULL AUTO_INCREMENT,
  `Status` varchar(50) NULL,
  `CreatedBy` varchar(100) NULL,
  `CreatedDate` datetime NULL,
  `ModifiedBy` varchar(100) NULL,
  `ModifiedDate` datetime NULL,
  `Timestamp` binary(8) NULL,
  PRIMARY KEY (`ID`)
) ENGINE=InnoDB;

CREATE TABLE IF NOT EXISTS `Task` (
  `ID` int NOT NULL AUTO_INCREMENT,
  `Description` varchar(255) NULL,
  `Note` varchar(1) NULL,
  `StatusId` int NOT NULL,
  `CreatedBy` varchar(100) NULL,
  `CreatedDate` datetime NULL,
  `ModifiedBy` varchar(100) NULL,
  `ModifiedDate` datetime NULL,
  `Timestamp` binary(8) NULL,
  PRIMARY KEY (`ID`),
  CONSTRAINT `FK_Status_task_Task_StatusDomain` FOREIGN KEY (`StatusId`) REFERENCES `StatusDomain` (`ID`)
) ENGINE=InnoDB;

CREATE TABLE IF NOT EXISTS `Log` (
  `ID` int NOT NULL AUTO_INCREMENT,
  `Hours` decimal(18,2) NULL,
  `Description` varchar(6000) NULL,
  `Note` varchar(1) NULL,
  `TaskId` int NULL,
  `UpdateTime` datetime NULL,
  `StatusId` int NULL,
  `CreatedBy` varchar(100) NULL,
  `CreatedDate` datetime NULL,
  `ModifiedBy` varchar(100) NULL,
  `ModifiedDate` datetime NULL,
  `Timestamp` binary(8) NULL,
  PRIMARY KEY (`ID`),
  CONSTRAINT `FK_Task_log_Log_Task` FOREIGN KEY (`TaskId`) REFERENCES `Task` (`ID`),
  CONSTRAINT `FK_Status_log_Log_StatusDomain` FOREIGN KEY (`StatusId`) REFERENCES `StatusDomain` (`ID`)
) ENGINE=InnoDB;

CREATE TABLE IF NOT EXISTS `ObjectAttribute` (
  `ID` int NOT NULL AUTO_INCREMENT,
  `ObjectName` varchar(50) NULL,
  `AttributeName` varchar(50) NULL,
  `AttributeType` varchar(50) NULL,
  `CreatedBy` varchar(100) NULL,
  `CreatedDate` datetime NULL,
  `ModifiedBy` varchar(100) NULL,
  `ModifiedDate` datetime NULL,
  `Timestamp` binary(8) NULL,
  PRIMARY KEY (`ID`)
) ENGINE=InnoDB;

-- A custom field value outlives its field: deleting the field leaves the value without one.
CREATE TABLE IF NOT EXISTS `ObjectData` (
  `ID` int NOT NULL AUTO_INCREMENT,
  `AttributeId` int NULL,
  `Key` int NULL,
  `Value` varchar(255) NULL,
  `CreatedBy` varchar(100) NULL,
  `CreatedDate` datetime NULL,
  `ModifiedBy` varchar(100) NULL,
  `ModifiedDate` datetime NULL,
  `Timestamp` binary(8) NULL,
  PRIMARY KEY (`ID`),
  CONSTRAINT `FK__ObjectData_ObjectAttribute` FOREIGN KEY (`AttributeId`) REFERENCES `ObjectAttribute` (`ID`) ON DELETE SET NULL
) ENGINE=InnoDB;

INSERT INTO `StatusDomain` (`ID`, `Status`, `CreatedDate`, `ModifiedDate`) SELECT 1, 'created', NOW(), NOW() FROM DUAL WHERE NOT EXISTS (SELECT 1 FROM `StatusDomain` WHERE `ID` = 1);
