-- The users that LoginForm checks: user id, name, password and manager flag ('*' = manager).
CREATE TABLE CS_USER (
  USER_ID varchar(50) PRIMARY KEY,
  USER_NAME varchar(100) NOT NULL,
  PASSWORD varchar(50) NOT NULL,
  MANAGER_FLAG char(1)
);

INSERT INTO CS_USER (USER_ID, USER_NAME, PASSWORD, MANAGER_FLAG) VALUES
  ('00001', 'MANAGER', 'manager', '*'),
  ('00002', 'CLERK', 'clerk', NULL);
