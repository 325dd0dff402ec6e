-- Language file (Files\language_template.lang), built from this text by sqlite3 after each build.
-- Language_Master lists the languages; Qry_group_strings gives, for language 1, the choices of each
-- drop-down list the panel screens fill (prepareCombo): its group, the text shown, and the value
-- stored in the site file (string_val), in list order. Qry_translated_strings, for the other
-- languages, is a parameter query (the language id): SQLite views take no parameters, so its SQL
-- is kept in Parameter_Queries, where the OleDb stand-in finds it.
CREATE TABLE Language_Master (Lang_ID INTEGER PRIMARY KEY, Language_Name TEXT NOT NULL, Right_to_Left BOOLEAN NOT NULL, Font_Name TEXT);
INSERT INTO Language_Master VALUES (1, 'English', 0, 'Verdana');

CREATE TABLE Group_Strings (Sort INTEGER PRIMARY KEY, Group_name TEXT NOT NULL, software_string TEXT NOT NULL, string_val TEXT, maxlength INTEGER,
    UNIQUE (Group_name, software_string));
CREATE TABLE Translations (Lang_ID INTEGER NOT NULL, Group_name TEXT NOT NULL, software_string TEXT NOT NULL, trans_text TEXT,
    PRIMARY KEY (Lang_ID, Group_name, software_string));
CREATE VIEW Qry_group_strings AS
    SELECT Group_name, software_string, NULL AS trans_text, string_val, maxlength FROM Group_Strings ORDER BY Sort;
CREATE TABLE Parameter_Queries (Query_Name TEXT PRIMARY KEY, Query_Sql TEXT NOT NULL);
INSERT INTO Parameter_Queries VALUES ('Qry_translated_strings',
    'SELECT g.Group_name, g.software_string, t.trans_text, g.string_val, g.maxlength FROM Group_Strings g JOIN Translations t ON t.Group_name = g.Group_name AND t.software_string = g.software_string WHERE t.Lang_ID = ? ORDER BY g.Sort');

-- Choices named by the code: a "::...::" item heads a group of input types and cannot be chosen.
INSERT INTO Group_Strings (Group_name, software_string, string_val) VALUES
    ('Input_Type', '::Input Types::', NULL),
    ('Extract_Activation_Type', 'Timed', '0'), ('Extract_Activation_Type', 'Manual', '1'),
    ('Relay_State_To_Follow', 'None', '0'), ('Relay_Input_To_Follow', 'None', '0'),
    ('Relay_Follow_Logic_Function', 'NONE', '0'), ('Relay_Follow_Logic_Function', 'AND', '1'), ('Relay_Follow_Logic_Function', 'OR', '2'),
    ('Output_Silenceable', 'No', '0'), ('Output_Silenceable', 'Yes', '1'),
    ('DST_On_Off_Setting', 'Off', '0'), ('DST_On_Off_Setting', 'On', '1'),
    ('RSI_Supervision', 'Off', '0'), ('RSI_Supervision', 'On', '1'),
    ('LED_Flag', 'On', '85'), ('LED_Flag', 'Off', '170'),
    ('DST_Forward_Month', 'January', '1'), ('DST_Forward_Month', 'February', '2'), ('DST_Forward_Month', 'March', '3'),
    ('DST_Forward_Month', 'April', '4'), ('DST_Forward_Month', 'May', '5'), ('DST_Forward_Month', 'June', '6'),
    ('DST_Forward_Month', 'July', '7'), ('DST_Forward_Month', 'August', '8'), ('DST_Forward_Month', 'September', '9'),
    ('DST_Forward_Month', 'October', '10'), ('DST_Forward_Month', 'November', '11'), ('DST_Forward_Month', 'December', '12'),
    ('DST_Forward_Day', 'Monday', '1'), ('DST_Forward_Day', 'Tuesday', '2'), ('DST_Forward_Day', 'Wednesday', '3'),
    ('DST_Forward_Day', 'Thursday', '4'), ('DST_Forward_Day', 'Friday', '5'), ('DST_Forward_Day', 'Saturday', '6'),
    ('DST_Forward_Day', 'Sunday', '7'),
    ('DST_Forward_Week_Num', 'First', '0'), ('DST_Forward_Week_Num', 'Second', '1'), ('DST_Forward_Week_Num', 'Third', '2'),
    ('DST_Forward_Week_Num', 'Fourth', '3'), ('DST_Forward_Week_Num', 'Last', '4');

-- Numbered choices: one item "<label> <n>" for each value the panel's checks allow (Module_Global.validate*).
INSERT INTO Group_Strings (Group_name, software_string, string_val)
    WITH RECURSIVE ranges (k, g, label, lo, hi) AS (VALUES
        (1, 'Output_Function', 'Function', 0, 1), (2, 'Output_State', 'State', 0, 3), (3, 'Output_Pattern', 'Pattern', 0, 7),
        (4, 'Input_Type', 'Input Type', 0, 15), (5, 'Input_Connection_Type', 'Connection Type', 0, 1),
        (6, 'Release_Type', 'Release Type', 0, 4), (7, 'Hold_Type', 'Hold Type', 5, 6), (8, 'Hold_Pattern', 'Pattern', 0, 8),
        (9, 'Manual_Release_Type', 'Manual Release Type', 0, 1), (10, 'Relay_State_To_Follow', 'State', 1, 9),
        (11, 'Relay_Input_To_Follow', 'Monitored Input', 1, 5), (12, 'Zone_Type', 'Zone Type', 0, 4),
        (13, 'Pritalio_Heat_Det_Setting', 'Setting', 0, 1), (14, 'Aux_Power', 'Setting', 1, 2), (15, 'RSI_Device_Type', 'Device Type', 0, 1)),
    items (k, g, label, v, hi) AS (SELECT k, g, label, lo, hi FROM ranges UNION ALL SELECT k, g, label, v + 1, hi FROM items WHERE v < hi)
    SELECT g, label || ' ' || v, v FROM items ORDER BY k, v;
