/* Brings a database file of an older version up to the current tables. There are no changes
   since the first version: only the Version row is updated, by Database.UpdateDatabase. */

COMMIT;
