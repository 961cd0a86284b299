-- Access requests to shared passwords; a request stays pending until it is settled.
CREATE TABLE IF NOT EXISTS "AccessRequests" (
    "AccessRequestID" serial PRIMARY KEY,
    "AccessDate" timestamp NOT NULL DEFAULT now(),
    "UserID" text NOT NULL,
    "UserName" text NOT NULL,
    "PasswordList" text NOT NULL,
    "TreePath" text NOT NULL,
    "ImageFileName" text,
    "Title" text NOT NULL,
    "PasswordUserName" text,
    "Description" text,
    "Reason" text,
    "Permissions" text NOT NULL,
    "Pending" boolean NOT NULL DEFAULT true
);
