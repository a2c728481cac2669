-- The simulator's database. Where the program reads a table by column number, the columns stand
-- at those places. Flags are BOOLEAN.

-- The device table (rdevtble).
CREATE TABLE Router_Devices (
    dev_no INTEGER PRIMARY KEY,
    dev_name TEXT
);

-- The variables table (rvblestble): a row for each setting ('hostname', 'banner', 'user_name',
-- 'user_pass', 'linevty_pass'), and a column for each device, named as the device:
-- ALTER TABLE Router_Variables ADD COLUMN R1 TEXT.
CREATE TABLE Router_Variables (
    Config_Variable TEXT
);

-- The interface table (riptbl). -1 in in_acl_num or out_acl_num: no list in that direction.
CREATE TABLE Router_Interfaces (
    ref INTEGER,
    int_name TEXT,
    in_acl_num INTEGER,
    out_acl_num INTEGER
);

-- Standard access lists.
CREATE TABLE access_list (
    acl_num INTEGER,
    ip_add TEXT,
    wildcard_mask TEXT,
    deny BOOLEAN,
    ref_devce INTEGER
);

-- Extended access lists. protocol 'UA' shows no service.
CREATE TABLE Ext_Aclist (
    acl_num INTEGER,
    permit BOOLEAN,
    deny BOOLEAN,
    service TEXT,
    src_ip TEXT,
    src_mask TEXT,
    description TEXT,
    rule_no INTEGER,
    dest_ip TEXT,
    dest_mask TEXT,
    protocol TEXT,
    port INTEGER,
    ref_device INTEGER
);

-- Named access lists. 'UA' in in_action or out_action: not applied in that direction.
CREATE TABLE Namd_Aclist (
    acl_name TEXT,
    in_action TEXT,
    out_action TEXT,
    description TEXT,
    int_name TEXT,
    ref_dev INTEGER
);

-- The rules of the named access lists; a rule that does not deny permits.
CREATE TABLE Namd_Aclist_Det (
    rule_no INTEGER,
    deny BOOLEAN,
    acl_type TEXT,
    src_ip TEXT,
    src_mask TEXT,
    service TEXT,
    description TEXT,
    dest_ip TEXT,
    dest_mask TEXT,
    out_acl_num TEXT,
    in_acl_name TEXT,
    ref_dev INTEGER
);

-- MPLS on each interface; mpls_protocol NULL when none is set.
CREATE TABLE MPLS_prot_det (
    dev_num INTEGER,
    int_name TEXT,
    mpls_enabled BOOLEAN,
    mpls_protocol TEXT
);

-- AAA settings of each device; priv_level is the user account's privilege level.
CREATE TABLE aaaservtbl (
    dev_no INTEGER,
    new_model BOOLEAN,
    login_method TEXT,
    enable_method TEXT,
    exec_authorization TEXT,
    exec_accounting TEXT,
    server_type TEXT,
    server_ip TEXT,
    priv_level INTEGER
);
