-- Users of the login form (new: no table of the first commit holds a user with a password).
CREATE TABLE [users] (
    [user_name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [password] NVARCHAR(255) NOT NULL DEFAULT N''
);
INSERT INTO [users] ([user_name],[password]) VALUES (N'admin',N'1234');
