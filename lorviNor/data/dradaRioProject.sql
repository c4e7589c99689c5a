-- Only copied by the backup routines; an empty database with a written header.
PRAGMA user_version = 1;
