-- Schema of every table the module reads or writes. One CREATE TABLE per schema name.
-- "-- database: X" names where the following tables live: emr, emrlog, svemrform (form library),
-- main (the hospital database, WSREC.DBDir). "-- template" marks a schema that is only copied
-- under other names (TableCreate(con, template, db, table)), never created under its own name.
-- Text columns default to '' so rows written with a short column list read back as text.

-- database: emr

CREATE TABLE IF NOT EXISTS `mrbase` (
  `mrb_baseindex` varchar(2) NOT NULL DEFAULT '',
  `mrb_classindex` varchar(2) NOT NULL DEFAULT '',
  `mrb_code` varchar(10) NOT NULL DEFAULT '',
  `mrb_name` varchar(100) DEFAULT '',
  `mrb_lclass` varchar(10) DEFAULT '',
  `mrb_mclass` varchar(10) DEFAULT '',
  `mrb_username` varchar(20) DEFAULT '',
  `mrb_etc1` varchar(100) DEFAULT '',
  `mrb_etc2` varchar(100) DEFAULT '',
  `mrb_etc3` varchar(100) DEFAULT '',
  `mrb_etc4` varchar(100) DEFAULT '',
  `mrb_etc5` varchar(100) DEFAULT '',
  PRIMARY KEY (`mrb_baseindex`, `mrb_classindex`, `mrb_code`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `mrfbase` (
  `mrf_gubun` varchar(50) NOT NULL DEFAULT '',
  `mrf_l` varchar(100) NOT NULL DEFAULT '',
  `mrf_m` varchar(100) NOT NULL DEFAULT '',
  `mrf_s` varchar(100) NOT NULL DEFAULT '',
  `mrf_ldup` int NOT NULL DEFAULT 0,
  `mrf_mdup` int NOT NULL DEFAULT 0,
  `mrf_sdup` int NOT NULL DEFAULT 0,
  PRIMARY KEY (`mrf_gubun`, `mrf_l`, `mrf_m`, `mrf_s`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `mrdic` (
  `mrd_code` varchar(20) NOT NULL DEFAULT '',
  `mrd_name` varchar(200) DEFAULT '',
  `mrd_etc1` varchar(100) DEFAULT '',
  `mrd_etc2` varchar(100) DEFAULT '',
  PRIMARY KEY (`mrd_code`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `mrattr` (
  `mra_code` varchar(10) NOT NULL DEFAULT '',
  `mra_name` varchar(200) DEFAULT '',
  `mra_mrdcode` varchar(20) DEFAULT '',
  `mra_mrdname` varchar(200) DEFAULT '',
  `mra_lclass` varchar(10) DEFAULT '',
  `mra_mclass` varchar(10) DEFAULT '',
  `mra_sclass` varchar(10) DEFAULT '',
  `mra_essentiality` varchar(1) DEFAULT '',
  `mra_deficiency` varchar(1) DEFAULT '',
  `mra_fidelity` varchar(1) DEFAULT '',
  `mra_saving` int NOT NULL DEFAULT 0,
  `mra_symd` varchar(8) DEFAULT '',
  `mra_eymd` varchar(8) DEFAULT '',
  `mra_inquire` varchar(1) DEFAULT '',
  `mra_sqlscript` text DEFAULT '',
  `mra_spname` varchar(100) DEFAULT '',
  `mra_sp` varchar(1) DEFAULT '',
  `mra_type` varchar(20) DEFAULT '',
  `mra_length` int NOT NULL DEFAULT 0,
  `mra_basetext` text DEFAULT '',
  `mra_button` varchar(1) DEFAULT '',
  `mra_multiline` varchar(1) DEFAULT '',
  `mra_negdigit` int NOT NULL DEFAULT 0,
  `mra_textinput` varchar(1) DEFAULT '',
  `mra_width` int NOT NULL DEFAULT 0,
  `mra_height` int NOT NULL DEFAULT 0,
  `mra_username` varchar(20) DEFAULT '',
  `mra_etc1` varchar(100) NOT NULL DEFAULT '',
  `mra_etc2` varchar(100) NOT NULL DEFAULT '',
  `mra_etc3` varchar(100) DEFAULT '',
  `mra_etc4` varchar(100) DEFAULT '',
  `mra_etc5` varchar(100) DEFAULT '',
  PRIMARY KEY (`mra_code`),
  KEY `mra_name` (`mra_name`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `mrattrsitem` (
  `mrai_code` varchar(10) NOT NULL DEFAULT '',
  `mrai_sequence` int NOT NULL DEFAULT 0,
  `mrai_item` varchar(500) DEFAULT '',
  `mrai_etc1` varchar(100) DEFAULT '',
  `mrai_etc2` varchar(100) DEFAULT '',
  `mrai_etc3` varchar(100) DEFAULT '',
  `mrai_etc4` varchar(100) DEFAULT '',
  `mrai_etc5` varchar(100) DEFAULT '',
  PRIMARY KEY (`mrai_code`, `mrai_sequence`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `mritem` (
  `mri_code` varchar(20) NOT NULL DEFAULT '',
  `mri_name` varchar(200) DEFAULT '',
  `mri_text` text DEFAULT '',
  PRIMARY KEY (`mri_code`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `mritemsattr` (
  `mria_code` varchar(20) NOT NULL DEFAULT '',
  `mria_mracode` varchar(10) NOT NULL DEFAULT '',
  `mria_sequence` int NOT NULL DEFAULT 0,
  PRIMARY KEY (`mria_code`, `mria_mracode`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `mrform` (
  `mrf_code` varchar(10) NOT NULL DEFAULT '',
  `mrf_name` varchar(200) DEFAULT '',
  `mrf_formname` varchar(200) DEFAULT '',
  `mrf_lclass` varchar(100) DEFAULT '',
  `mrf_mclass` varchar(100) DEFAULT '',
  `mrf_sclass` varchar(100) DEFAULT '',
  `mrf_kind` varchar(20) DEFAULT '',
  `mrf_part` varchar(100) DEFAULT '',
  `mrf_esign` varchar(1) DEFAULT '',
  `mrf_essentiality` varchar(1) DEFAULT '',
  `mrf_deficiency` varchar(1) DEFAULT '',
  `mrf_fidelity` varchar(1) DEFAULT '',
  `mrf_alluse` varchar(1) DEFAULT '',
  `mrf_notinquire` varchar(1) DEFAULT '',
  `mrf_input` varchar(1) DEFAULT '',
  `mrf_inscribeauth` text DEFAULT '',
  `mrf_inquireauth` text DEFAULT '',
  `mrf_symd` varchar(8) DEFAULT '',
  `mrf_eymd` varchar(8) DEFAULT '',
  `mrf_image` longblob,
  `mrf_file` longblob,
  `mrf_html` longtext,
  `mrf_xml` longtext,
  `mrf_form` longtext,
  `mrf_username` varchar(20) DEFAULT '',
  `mrf_orientation` varchar(10) DEFAULT '',
  `mrf_header` text DEFAULT '',
  `mrf_footer` text DEFAULT '',
  `mrf_margin_bottom` int NOT NULL DEFAULT 0,
  `mrf_margin_left` int NOT NULL DEFAULT 0,
  `mrf_margin_right` int NOT NULL DEFAULT 0,
  `mrf_margin_top` int NOT NULL DEFAULT 0,
  `mrf_zoom` int NOT NULL DEFAULT 0,
  `mrf_tofit` varchar(1) DEFAULT '0',
  `mrf_efgubun` varchar(100) DEFAULT '',
  `mrf_onedayoverlab` varchar(1) DEFAULT '',
  `mrf_yuhyogubun` varchar(1) DEFAULT '',
  `mrf_yuhyovalue` int NOT NULL DEFAULT 0,
  `mrf_notsmartprint` varchar(1) DEFAULT '',
  `mrf_etc1` varchar(100) DEFAULT '',
  `mrf_etc2` varchar(100) DEFAULT '',
  `mrf_etc3` varchar(100) DEFAULT '',
  `mrf_etc4` varchar(100) DEFAULT '',
  `mrf_etc5` varchar(100) DEFAULT '',
  `mrf_etc6` varchar(100) DEFAULT '',
  `mrf_etc7` varchar(100) DEFAULT '',
  PRIMARY KEY (`mrf_code`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `mrformsitem` (
  `mrfi_mrfcode` varchar(10) NOT NULL DEFAULT '',
  `mrfi_code` varchar(20) NOT NULL DEFAULT '',
  `mrfi_name` varchar(200) DEFAULT '',
  `mrfi_sequence` int NOT NULL DEFAULT 0,
  PRIMARY KEY (`mrfi_mrfcode`, `mrfi_code`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `mrformsitemsattr` (
  `mrfia_mrfcode` varchar(10) NOT NULL DEFAULT '',
  `mrfia_code` varchar(20) NOT NULL DEFAULT '',
  `mrfia_mracode` varchar(10) NOT NULL DEFAULT '',
  `mrfia_sequence` int NOT NULL DEFAULT 0,
  PRIMARY KEY (`mrfia_mrfcode`, `mrfia_code`, `mrfia_mracode`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `emrchartforms` (
  `ecf_auto` bigint NOT NULL AUTO_INCREMENT,
  `ecf_saup` varchar(2) DEFAULT '',
  `ecf_weibgu` varchar(1) DEFAULT '',
  `ecf_chart` varchar(20) DEFAULT '',
  `ecf_yuhyung` varchar(10) DEFAULT '',
  `ecf_jinchal` varchar(10) DEFAULT '',
  `ecf_ymd` varchar(8) DEFAULT '',
  `ecf_mrfcode` varchar(10) DEFAULT '',
  `ecf_mrfname` varchar(200) DEFAULT '',
  `ecf_mrflclass` varchar(100) DEFAULT '',
  `ecf_mrfmclass` varchar(100) DEFAULT '',
  `ecf_mrfsclass` varchar(100) DEFAULT '',
  `ecf_suname` varchar(50) DEFAULT '',
  `ecf_sex` varchar(1) DEFAULT '',
  `ecf_nai` varchar(10) DEFAULT '',
  `ecf_ibymd` varchar(8) DEFAULT '',
  `ecf_bscode` varchar(20) DEFAULT '',
  `ecf_username` varchar(20) DEFAULT '',
  `ecf_insertdate` varchar(20) DEFAULT '',
  `ecf_usersign` varchar(50) DEFAULT NULL,
  `ecf_updateuser` varchar(20) DEFAULT '',
  `ecf_updatedate` varchar(20) DEFAULT '',
  `ecf_updatesign` varchar(50) DEFAULT NULL,
  `ecf_esign` varchar(50) DEFAULT '',
  `ecf_esignkey` varchar(200) DEFAULT '',
  `ecf_esignpath` varchar(500) DEFAULT '',
  `ecf_signdate` varchar(20) DEFAULT NULL,
  `ecf_etc1` varchar(100) DEFAULT '',
  `ecf_etc2` varchar(100) DEFAULT '',
  `ecf_etc3` varchar(100) DEFAULT '',
  `ecf_etc4` varchar(100) DEFAULT '',
  `ecf_etc5` varchar(100) DEFAULT '',
  PRIMARY KEY (`ecf_auto`),
  KEY `ecf_chart` (`ecf_chart`, `ecf_ymd`),
  KEY `ecf_ymd` (`ecf_ymd`, `ecf_mrfcode`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `emrchartscan` (
  `ecs_auto` bigint NOT NULL AUTO_INCREMENT,
  `ecs_ecfauto` bigint NOT NULL DEFAULT 0,
  `ecs_dup` int NOT NULL DEFAULT 0,
  `ecs_image` longblob,
  `ecs_insertdate` varchar(20) DEFAULT '',
  PRIMARY KEY (`ecs_auto`),
  KEY `ecs_ecfauto` (`ecs_ecfauto`, `ecs_dup`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `emrimage` (
  `ei_auto` bigint NOT NULL AUTO_INCREMENT,
  `ei_name` varchar(200) DEFAULT '',
  `ei_image` longblob,
  `ei_insertdate` varchar(20) DEFAULT '',
  PRIMARY KEY (`ei_auto`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `mrso` (
  `mrs_mrfcode` varchar(10) NOT NULL DEFAULT '',
  `mrs_element` varchar(100) NOT NULL DEFAULT '',
  `mrs_code` varchar(20) NOT NULL DEFAULT '',
  `mrs_name` varchar(200) DEFAULT '',
  `mrs_so` text DEFAULT '',
  `mrs_etc1` varchar(100) DEFAULT '',
  `mrs_etc2` varchar(100) DEFAULT '',
  `mrs_etc3` varchar(100) DEFAULT '',
  `mrs_etc4` varchar(100) DEFAULT '',
  `mrs_etc5` varchar(100) DEFAULT '',
  PRIMARY KEY (`mrs_mrfcode`, `mrs_element`, `mrs_code`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `emrusersform` (
  `euf_user` varchar(20) NOT NULL DEFAULT '',
  `euf_seq` int NOT NULL DEFAULT 0,
  `euf_mrfcode` varchar(10) NOT NULL DEFAULT '',
  `euf_mrfname` varchar(200) DEFAULT '',
  `euf_etc1` varchar(100) DEFAULT '',
  `euf_etc2` varchar(100) DEFAULT '',
  `euf_etc3` varchar(100) DEFAULT '',
  `euf_etc4` varchar(100) DEFAULT '',
  `euf_etc5` varchar(100) DEFAULT '',
  PRIMARY KEY (`euf_user`, `euf_mrfcode`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `emrfield` (
  `ef_auto` bigint NOT NULL AUTO_INCREMENT,
  `ef_index` int NOT NULL DEFAULT 0,
  `ef_gubun` varchar(20) DEFAULT '',
  `ef_dup` int NOT NULL DEFAULT 0,
  `ef_fieldname` varchar(200) DEFAULT '',
  `ef_range1` varchar(100) DEFAULT '',
  `ef_rgb1` varchar(20) DEFAULT '',
  `ef_range2` varchar(100) DEFAULT '',
  `ef_rgb2` varchar(20) DEFAULT '',
  `ef_range3` varchar(100) DEFAULT '',
  `ef_rgb3` varchar(20) DEFAULT '',
  `ef_range4` varchar(100) DEFAULT '',
  `ef_rgb4` varchar(20) DEFAULT '',
  `ef_range5` varchar(100) DEFAULT '',
  `ef_rgb5` varchar(20) DEFAULT '',
  PRIMARY KEY (`ef_auto`),
  KEY `ef_gubun` (`ef_gubun`, `ef_index`, `ef_dup`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- The field groups (ef_index 0) that the designer's 서식구분 and 필드 등록 accept: A to D.
INSERT INTO `emrfield` (`ef_index`, `ef_gubun`, `ef_dup`, `ef_fieldname`)
SELECT 0, g.c, g.d, g.n FROM (SELECT 'A' c, 1 d, '필드그룹 A' n UNION ALL SELECT 'B', 2, '필드그룹 B'
  UNION ALL SELECT 'C', 3, '필드그룹 C' UNION ALL SELECT 'D', 4, '필드그룹 D') g
WHERE NOT EXISTS (SELECT 1 FROM `emrfield` e WHERE e.`ef_index` = 0 AND e.`ef_gubun` = g.c);

CREATE TABLE IF NOT EXISTS `emrfieldlist` (
  `efl_chart` varchar(20) NOT NULL DEFAULT '',
  `efl_efgubun` varchar(20) NOT NULL DEFAULT '',
  `efl_ymd` varchar(8) NOT NULL DEFAULT '',
  `efl_eymd` varchar(8) DEFAULT '',
  `efl_fieldname` varchar(200) NOT NULL DEFAULT '',
  `efl_fieldvalue` text DEFAULT '',
  PRIMARY KEY (`efl_chart`, `efl_efgubun`, `efl_ymd`, `efl_fieldname`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `incompleteul` (
  `iu_title` varchar(200) NOT NULL DEFAULT '',
  `iu_auth` int NOT NULL DEFAULT 0,
  `iu_dup` int NOT NULL DEFAULT 0,
  PRIMARY KEY (`iu_title`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `incompleteli` (
  `il_ultitle` varchar(200) NOT NULL DEFAULT '',
  `il_kind` varchar(200) NOT NULL DEFAULT '',
  `il_dup` int NOT NULL DEFAULT 0,
  PRIMARY KEY (`il_ultitle`, `il_kind`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `incompletedtul` (
  `idu_auto` bigint NOT NULL AUTO_INCREMENT,
  `idu_chart` varchar(20) DEFAULT '',
  `idu_ymd` varchar(8) DEFAULT '',
  `idu_title` varchar(200) DEFAULT '',
  `idu_mrfcode` varchar(10) DEFAULT '',
  PRIMARY KEY (`idu_auto`),
  KEY `idu_chart` (`idu_chart`, `idu_ymd`, `idu_mrfcode`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `incompletedtli` (
  `idl_auto` bigint NOT NULL AUTO_INCREMENT,
  `idl_dulauto` bigint NOT NULL DEFAULT 0,
  `idl_kind` varchar(200) DEFAULT '',
  `idl_text` text DEFAULT '',
  `idl_blob` longblob,
  PRIMARY KEY (`idl_auto`),
  KEY `idl_dulauto` (`idl_dulauto`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `incomplete` (
  `ic_auto` bigint NOT NULL AUTO_INCREMENT,
  `ic_chart` varchar(20) DEFAULT '',
  `ic_ibymd` varchar(8) DEFAULT '',
  `ic_user` varchar(20) DEFAULT '',
  `ic_chk` varchar(1) DEFAULT '',
  `ic_docuser` varchar(20) DEFAULT '',
  `ic_docchk` varchar(1) DEFAULT '',
  `ic_memo` text DEFAULT '',
  `ic_updatedate` varchar(20) DEFAULT '',
  PRIMARY KEY (`ic_auto`),
  KEY `ic_chart` (`ic_chart`, `ic_ibymd`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `incompletefield` (
  `icf_mrfcode` varchar(20) NOT NULL DEFAULT '',
  `icf_kind` varchar(100) NOT NULL DEFAULT '',
  `icf_row` int NOT NULL DEFAULT 0,
  `icf_col` int NOT NULL DEFAULT 0,
  PRIMARY KEY (`icf_mrfcode`, `icf_kind`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- template
CREATE TABLE IF NOT EXISTS `emrform` (
  `emrf_ecfauto` bigint NOT NULL DEFAULT 0,
  `emrf_dup` int NOT NULL DEFAULT 0,
  `emrf_saup` varchar(2) DEFAULT '',
  `emrf_chart` varchar(20) DEFAULT '',
  `emrf_ymd` varchar(8) DEFAULT '',
  `emrf_status` varchar(1) DEFAULT '',
  `emrf_image` longblob,
  `emrf_file` longblob,
  `emrf_html` longtext,
  `emrf_xml` longtext,
  `emrf_username` varchar(20) DEFAULT '',
  `emrf_sign` varchar(50) DEFAULT NULL,
  `emrf_insertdate` varchar(20) DEFAULT '',
  `emrf_updatedate` varchar(20) DEFAULT '',
  `emrf_etc1` varchar(100) DEFAULT '',
  `emrf_etc2` varchar(100) DEFAULT '',
  `emrf_etc3` varchar(100) DEFAULT '',
  `emrf_etc4` varchar(100) DEFAULT '',
  `emrf_etc5` varchar(100) DEFAULT '',
  `emrf_logdatetime` datetime NOT NULL DEFAULT '1000-01-01 00:00:00',
  `emrf_loggubun` varchar(50) DEFAULT '',
  `emrf_loguser` varchar(20) DEFAULT '',
  PRIMARY KEY (`emrf_ecfauto`, `emrf_dup`, `emrf_logdatetime`),
  KEY `emrfindex` (`emrf_ymd`, `emrf_etc1`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- database: emrlog

CREATE TABLE IF NOT EXISTS `emrchartformslog` (
  `ecf_logauto` bigint NOT NULL AUTO_INCREMENT,
  `ecf_logdatetime` datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
  `ecf_loggubun` varchar(50) DEFAULT '',
  `ecf_loguser` varchar(20) DEFAULT '',
  `ecf_auto` bigint NOT NULL DEFAULT 0,
  `ecf_saup` varchar(2) DEFAULT '',
  `ecf_weibgu` varchar(1) DEFAULT '',
  `ecf_chart` varchar(20) DEFAULT '',
  `ecf_yuhyung` varchar(10) DEFAULT '',
  `ecf_jinchal` varchar(10) DEFAULT '',
  `ecf_ymd` varchar(8) DEFAULT '',
  `ecf_mrfcode` varchar(10) DEFAULT '',
  `ecf_mrfname` varchar(200) DEFAULT '',
  `ecf_mrflclass` varchar(100) DEFAULT '',
  `ecf_mrfmclass` varchar(100) DEFAULT '',
  `ecf_mrfsclass` varchar(100) DEFAULT '',
  `ecf_suname` varchar(50) DEFAULT '',
  `ecf_sex` varchar(1) DEFAULT '',
  `ecf_nai` varchar(10) DEFAULT '',
  `ecf_ibymd` varchar(8) DEFAULT '',
  `ecf_bscode` varchar(20) DEFAULT '',
  `ecf_username` varchar(20) DEFAULT '',
  `ecf_insertdate` varchar(20) DEFAULT '',
  `ecf_usersign` varchar(50) DEFAULT NULL,
  `ecf_updateuser` varchar(20) DEFAULT '',
  `ecf_updatedate` varchar(20) DEFAULT '',
  `ecf_updatesign` varchar(50) DEFAULT NULL,
  `ecf_esign` varchar(50) DEFAULT '',
  `ecf_esignkey` varchar(200) DEFAULT '',
  `ecf_esignpath` varchar(500) DEFAULT '',
  `ecf_signdate` varchar(20) DEFAULT NULL,
  `ecf_etc1` varchar(100) DEFAULT '',
  `ecf_etc2` varchar(100) DEFAULT '',
  `ecf_etc3` varchar(100) DEFAULT '',
  `ecf_etc4` varchar(100) DEFAULT '',
  `ecf_etc5` varchar(100) DEFAULT '',
  PRIMARY KEY (`ecf_logauto`),
  KEY `ecf_auto` (`ecf_auto`, `ecf_logdatetime`),
  KEY `ecf_ymd` (`ecf_ymd`, `ecf_mrfcode`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- database: svemrform

CREATE TABLE IF NOT EXISTS `svmrfbase` (
  `mrf_lclass` varchar(100) NOT NULL DEFAULT '',
  `mrf_mclass` varchar(100) NOT NULL DEFAULT '',
  `mrf_sclass` varchar(100) NOT NULL DEFAULT '',
  PRIMARY KEY (`mrf_lclass`, `mrf_mclass`, `mrf_sclass`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `svmrform` (
  `mrf_formname` varchar(200) NOT NULL DEFAULT '',
  `mrf_lclass` varchar(100) NOT NULL DEFAULT '',
  `mrf_mclass` varchar(100) NOT NULL DEFAULT '',
  `mrf_sclass` varchar(100) NOT NULL DEFAULT '',
  `mrf_file` longblob,
  `mrf_xml` longtext,
  `mrf_username` varchar(20) DEFAULT '',
  `mrf_etc1` varchar(100) DEFAULT '',
  `mrf_etc2` varchar(100) DEFAULT '',
  `mrf_etc3` varchar(100) DEFAULT '',
  `mrf_etc4` varchar(100) DEFAULT '',
  `mrf_etc5` varchar(100) DEFAULT '',
  PRIMARY KEY (`mrf_formname`, `mrf_lclass`, `mrf_mclass`, `mrf_sclass`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `svmrattr` (
  `mra_name` varchar(200) NOT NULL DEFAULT '',
  `mra_code` varchar(10) DEFAULT '',
  `mra_mrdcode` varchar(20) DEFAULT '',
  `mra_mrdname` varchar(200) DEFAULT '',
  `mra_lclass` varchar(10) DEFAULT '',
  `mra_mclass` varchar(10) DEFAULT '',
  `mra_sclass` varchar(10) DEFAULT '',
  `mra_essentiality` varchar(1) DEFAULT '',
  `mra_deficiency` varchar(1) DEFAULT '',
  `mra_fidelity` varchar(1) DEFAULT '',
  `mra_saving` int NOT NULL DEFAULT 0,
  `mra_symd` varchar(8) DEFAULT '',
  `mra_eymd` varchar(8) DEFAULT '',
  `mra_inquire` varchar(1) DEFAULT '',
  `mra_sqlscript` text DEFAULT '',
  `mra_spname` varchar(100) DEFAULT '',
  `mra_sp` varchar(1) DEFAULT '',
  `mra_type` varchar(20) DEFAULT '',
  `mra_length` int NOT NULL DEFAULT 0,
  `mra_basetext` text DEFAULT '',
  `mra_button` varchar(1) DEFAULT '',
  `mra_multiline` varchar(1) DEFAULT '',
  `mra_negdigit` int NOT NULL DEFAULT 0,
  `mra_textinput` varchar(1) DEFAULT '',
  `mra_width` int NOT NULL DEFAULT 0,
  `mra_height` int NOT NULL DEFAULT 0,
  `mra_username` varchar(20) DEFAULT '',
  `mra_etc1` varchar(100) NOT NULL DEFAULT '',
  `mra_etc2` varchar(100) NOT NULL DEFAULT '',
  `mra_etc3` varchar(100) DEFAULT '',
  `mra_etc4` varchar(100) DEFAULT '',
  `mra_etc5` varchar(100) DEFAULT '',
  PRIMARY KEY (`mra_name`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `svmrattrsitem` (
  `mrai_mraname` varchar(200) NOT NULL DEFAULT '',
  `mrai_sequence` int NOT NULL DEFAULT 0,
  `mrai_item` varchar(500) DEFAULT '',
  `mrai_etc1` varchar(100) DEFAULT '',
  `mrai_etc2` varchar(100) DEFAULT '',
  `mrai_etc3` varchar(100) DEFAULT '',
  `mrai_etc4` varchar(100) DEFAULT '',
  `mrai_etc5` varchar(100) DEFAULT '',
  PRIMARY KEY (`mrai_mraname`, `mrai_sequence`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- database: main
CREATE TABLE IF NOT EXISTS `bohoja` (
  `bh_chart` varchar(20) NOT NULL DEFAULT '',
  `bh_dup` int NOT NULL DEFAULT 0,
  `bh_name` varchar(50) DEFAULT '',
  `bh_kwange` varchar(50) DEFAULT '',
  `bh_tel` varchar(50) DEFAULT '',
  PRIMARY KEY (`bh_chart`, `bh_dup`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `yongbup` (
  `yb_code` varchar(20) NOT NULL DEFAULT '',
  `yb_myung` varchar(200) DEFAULT '',
  PRIMARY KEY (`yb_code`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `hyongbup` (
  `yb_code` varchar(20) NOT NULL DEFAULT '',
  `yb_myung` varchar(200) DEFAULT '',
  PRIMARY KEY (`yb_code`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;


CREATE TABLE IF NOT EXISTS `authnew` (
  `auth_index` varchar(1) NOT NULL DEFAULT '',
  `auth_user` varchar(20) NOT NULL DEFAULT '',
  `auth_procode` varchar(50) NOT NULL DEFAULT '',
  `auth_promyung` varchar(200) DEFAULT '',
  `auth_proseq` int NOT NULL DEFAULT 0,
  `auth_auth` varchar(3) DEFAULT '',
  `auth_select` varchar(1) DEFAULT '',
  `auth_insert` varchar(1) DEFAULT '',
  `auth_update` varchar(1) DEFAULT '',
  `auth_delete` varchar(1) DEFAULT '',
  `auth_print` varchar(1) DEFAULT '',
  `auth_inuser` varchar(20) DEFAULT '',
  `auth_etc1` varchar(100) DEFAULT '',
  `auth_etc2` varchar(100) DEFAULT '',
  `auth_etc3` varchar(100) DEFAULT '',
  `auth_gubun` varchar(1) DEFAULT '',
  PRIMARY KEY (`auth_index`, `auth_user`, `auth_procode`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `authlog` (
  `auth_date` varchar(14) NOT NULL DEFAULT '',
  `auth_user` varchar(20) NOT NULL DEFAULT '',
  `auth_pro` varchar(50) NOT NULL DEFAULT '',
  `auth_promyung` varchar(200) DEFAULT '',
  `auth_type` varchar(10) DEFAULT '',
  `auth_proseq` int NOT NULL DEFAULT 0,
  `auth_gubun` varchar(10) DEFAULT '',
  `auth_auth` varchar(3) DEFAULT '',
  `auth_select` varchar(1) DEFAULT '',
  `auth_insert` varchar(1) DEFAULT '',
  `auth_update` varchar(1) DEFAULT '',
  `auth_delete` varchar(1) DEFAULT '',
  `auth_print` varchar(1) DEFAULT '',
  `auth_inuser` varchar(20) DEFAULT '',
  `auth_etc1` varchar(100) DEFAULT '',
  `auth_etc2` varchar(100) DEFAULT '',
  `auth_etc3` varchar(100) DEFAULT '',
  KEY `auth_date` (`auth_date`, `auth_user`, `auth_pro`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `member` (
  `user_id` varchar(20) NOT NULL DEFAULT '',
  `user_name` varchar(50) DEFAULT '',
  `user_bu` varchar(2) DEFAULT '',
  `user_part` varchar(10) DEFAULT '',
  `user_jinchal` varchar(10) DEFAULT '',
  `user_jungji` varchar(8) DEFAULT '99991231',
  `user_sign` longblob,
  PRIMARY KEY (`user_id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `kt` (
  `kt_code` varchar(10) NOT NULL DEFAULT '',
  `kt_myung` varchar(100) DEFAULT '',
  PRIMARY KEY (`kt_code`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `doctor` (
  `doctor_code` varchar(10) NOT NULL DEFAULT '',
  `doctor_ymd` varchar(8) NOT NULL DEFAULT '',
  `doctor_myung` varchar(50) DEFAULT '',
  `doctor_name` varchar(50) DEFAULT '',
  `doctor_kwamok` varchar(10) DEFAULT '',
  `doctor_jungji` varchar(8) DEFAULT '',
  `doctor_etc3` varchar(10) DEFAULT '',
  `doctor_etc7` varchar(100) DEFAULT '',
  PRIMARY KEY (`doctor_code`, `doctor_ymd`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `bsbase` (
  `bsb_index` varchar(1) NOT NULL DEFAULT '',
  `bsb_station` varchar(10) NOT NULL DEFAULT '',
  `bsb_ward` varchar(10) NOT NULL DEFAULT '',
  `bsb_stationname` varchar(100) DEFAULT '',
  PRIMARY KEY (`bsb_index`, `bsb_station`, `bsb_ward`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `baselist` (
  `bl_gubun` varchar(50) NOT NULL DEFAULT '',
  `bl_code` varchar(20) NOT NULL DEFAULT '',
  `bl_myung` varchar(200) DEFAULT '',
  `bl_etc1` varchar(100) DEFAULT '',
  PRIMARY KEY (`bl_gubun`, `bl_code`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `wj` (
  `wj_chart` varchar(20) NOT NULL DEFAULT '',
  `wj_suname` varchar(50) DEFAULT '',
  `wj_sex` varchar(1) DEFAULT '',
  `wj_birthday` varchar(8) DEFAULT '',
  `wj_jumin` varchar(200) DEFAULT '',
  `wj_enctype` varchar(10) DEFAULT '',
  PRIMARY KEY (`wj_chart`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `it` (
  `it_auto` bigint NOT NULL AUTO_INCREMENT,
  `it_chart` varchar(20) DEFAULT '',
  `it_suname` varchar(50) DEFAULT '',
  `it_sex` varchar(1) DEFAULT '',
  `it_birthday` varchar(8) DEFAULT '',
  `it_jinchal` varchar(10) DEFAULT '',
  `it_ibymd` varchar(8) DEFAULT '',
  `it_teymd` varchar(8) DEFAULT '',
  `it_fymd` varchar(8) DEFAULT '',
  `it_bscode` varchar(20) DEFAULT '',
  `it_etc21` varchar(100) DEFAULT '',
  PRIMARY KEY (`it_auto`),
  KEY `it_chart` (`it_chart`, `it_ibymd`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `ich` (
  `ch_auto` bigint NOT NULL AUTO_INCREMENT,
  `ch_itauto` bigint NOT NULL DEFAULT 0,
  `ch_saup` varchar(2) DEFAULT '',
  `ch_yuhyung` varchar(10) DEFAULT '',
  `ch_startymd` varchar(8) DEFAULT '',
  `ch_endymd` varchar(8) DEFAULT '',
  `ch_jabo` varchar(1) DEFAULT '',
  PRIMARY KEY (`ch_auto`),
  KEY `ch_itauto` (`ch_itauto`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `bsh` (
  `bsh_chart` varchar(20) NOT NULL DEFAULT '',
  `bsh_ibymd` varchar(8) NOT NULL DEFAULT '',
  `bsh_ymd` varchar(8) NOT NULL DEFAULT '',
  `bsh_bscode` varchar(20) DEFAULT '',
  `bsh_jinchal` varchar(10) DEFAULT '',
  PRIMARY KEY (`bsh_chart`, `bsh_ibymd`, `bsh_ymd`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `imc` (
  `imc_code` varchar(10) NOT NULL DEFAULT '',
  `imc_jinchal` varchar(10) NOT NULL DEFAULT '',
  `imc_dup` int NOT NULL DEFAULT 0,
  `imc_myung` varchar(200) DEFAULT '',
  `imc_kwamok` varchar(10) DEFAULT '',
  `imc_path` varchar(500) DEFAULT '',
  PRIMARY KEY (`imc_code`, `imc_jinchal`, `imc_dup`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `pibase` (
  `pi_user` varchar(20) NOT NULL DEFAULT '',
  `pi_saup` varchar(2) NOT NULL DEFAULT '',
  `pi_gubun` varchar(50) NOT NULL DEFAULT '',
  `pi_name` varchar(100) NOT NULL DEFAULT '',
  `pi_admin` varchar(1) DEFAULT '0',
  `pi_dup` int NOT NULL DEFAULT 0,
  `pi_check` varchar(100) DEFAULT '',
  `pi_come` varchar(100) DEFAULT '',
  `pi_ycodes` text DEFAULT '',
  `pi_yscodes` text DEFAULT '',
  `pi_protect` varchar(1) DEFAULT '',
  PRIMARY KEY (`pi_user`, `pi_saup`, `pi_gubun`, `pi_name`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `patientstate` (
  `ps_chart` varchar(20) NOT NULL DEFAULT '',
  `ps_ibymd` varchar(8) NOT NULL DEFAULT '',
  `ps_ymd` varchar(8) NOT NULL DEFAULT '',
  `ps_value` varchar(100) DEFAULT '',
  PRIMARY KEY (`ps_chart`, `ps_ibymd`, `ps_ymd`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `dementiaresultlist` (
  `drl_saup` varchar(2) NOT NULL DEFAULT '',
  `drl_weibgu` varchar(1) NOT NULL DEFAULT '',
  `drl_chart` varchar(20) NOT NULL DEFAULT '',
  `drl_symd` varchar(8) NOT NULL DEFAULT '',
  `drl_mmse` varchar(20) DEFAULT '',
  `drl_cdr` varchar(20) DEFAULT '',
  `drl_gds` varchar(20) DEFAULT '',
  `drl_dc` varchar(1) DEFAULT '',
  PRIMARY KEY (`drl_saup`, `drl_weibgu`, `drl_chart`, `drl_symd`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `vs` (
  `vs_saup` varchar(2) NOT NULL DEFAULT '',
  `vs_chart` varchar(20) NOT NULL DEFAULT '',
  `vs_ymd` varchar(8) NOT NULL DEFAULT '',
  `vs_time` varchar(6) NOT NULL DEFAULT '',
  `vs_vital` varchar(100) DEFAULT '',
  `vs_height` varchar(20) DEFAULT '',
  `vs_weight` varchar(20) DEFAULT '',
  `vs_glucose` varchar(20) DEFAULT '',
  `vs_cheon` varchar(20) DEFAULT '',
  `vs_dc` varchar(1) DEFAULT '',
  PRIMARY KEY (`vs_saup`, `vs_chart`, `vs_ymd`, `vs_time`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `ltcdrglist` (
  `ldl_saup` varchar(2) NOT NULL DEFAULT '',
  `ldl_chart` varchar(20) NOT NULL DEFAULT '',
  `ldl_startymd` varchar(8) NOT NULL DEFAULT '',
  `ldl_ymd` varchar(8) DEFAULT '',
  `ldl_index` varchar(1) DEFAULT '',
  `ldl_adl` int NOT NULL DEFAULT 0,
  `ldl_etc4` varchar(100) DEFAULT '',
  `ldl_etc11` varchar(100) DEFAULT '',
  `ldl_dc` varchar(1) DEFAULT '',
  PRIMARY KEY (`ldl_saup`, `ldl_chart`, `ldl_startymd`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `jk` (
  `jk_code` varchar(20) NOT NULL DEFAULT '',
  `jk_ycode` varchar(20) NOT NULL DEFAULT '',
  `jk_ymd` varchar(8) NOT NULL DEFAULT '',
  PRIMARY KEY (`jk_code`, `jk_ycode`, `jk_ymd`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `hjk` (
  `jk_code` varchar(20) NOT NULL DEFAULT '',
  `jk_ycode` varchar(20) NOT NULL DEFAULT '',
  `jk_ymd` varchar(8) NOT NULL DEFAULT '',
  PRIMARY KEY (`jk_code`, `jk_ycode`, `jk_ymd`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `ys` (
  `ys_code` varchar(20) NOT NULL DEFAULT '',
  `ys_hmcode` varchar(20) NOT NULL DEFAULT '',
  PRIMARY KEY (`ys_code`, `ys_hmcode`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `hys` (
  `ys_code` varchar(20) NOT NULL DEFAULT '',
  `ys_hmcode` varchar(20) NOT NULL DEFAULT '',
  PRIMARY KEY (`ys_code`, `ys_hmcode`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `sk` (
  `sk_code` varchar(20) NOT NULL DEFAULT '',
  `sk_ymd` varchar(8) NOT NULL DEFAULT '',
  `sk_kormyung` varchar(500) DEFAULT '',
  `sk_myung` varchar(500) DEFAULT '',
  `sk_cd` varchar(20) DEFAULT '',
  PRIMARY KEY (`sk_code`, `sk_ymd`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `hsk` (
  `sk_code` varchar(20) NOT NULL DEFAULT '',
  `sk_ymd` varchar(8) NOT NULL DEFAULT '',
  `sk_kormyung` varchar(500) DEFAULT '',
  `sk_myung` varchar(500) DEFAULT '',
  `sk_cd` varchar(20) DEFAULT '',
  PRIMARY KEY (`sk_code`, `sk_ymd`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `tabletpatient` (
  `tp_auto` bigint NOT NULL AUTO_INCREMENT,
  `tp_chart` varchar(20) DEFAULT '',
  `tp_ymd` varchar(8) DEFAULT '',
  `tp_kind` varchar(1) DEFAULT '',
  `tp_update` varchar(20) DEFAULT '',
  PRIMARY KEY (`tp_auto`),
  KEY `tp_ymd` (`tp_ymd`, `tp_chart`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `tabletimage` (
  `ti_auto` bigint NOT NULL AUTO_INCREMENT,
  `ti_tpauto` bigint NOT NULL DEFAULT 0,
  `ti_dup` int NOT NULL DEFAULT 0,
  `ti_image` longblob,
  PRIMARY KEY (`ti_auto`),
  KEY `ti_tpauto` (`ti_tpauto`, `ti_dup`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- template
CREATE TABLE IF NOT EXISTS `emrsign` (
  `es_auto` bigint NOT NULL AUTO_INCREMENT,
  `es_user` varchar(20) DEFAULT '',
  `es_sign` longblob,
  `es_insertdate` varchar(20) DEFAULT '',
  PRIMARY KEY (`es_auto`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- template
CREATE TABLE IF NOT EXISTS `dd` (
  `dd_saup` varchar(2) NOT NULL DEFAULT '',
  `dd_weibgu` varchar(1) NOT NULL DEFAULT '',
  `dd_chart` varchar(20) NOT NULL DEFAULT '',
  `dd_ymd` varchar(8) NOT NULL DEFAULT '',
  `dd_dup` int NOT NULL DEFAULT 0,
  `dd_jinchal` varchar(10) DEFAULT '',
  `dd_gubun` varchar(1) DEFAULT '',
  `dd_code` varchar(20) DEFAULT '',
  `dd_myung` varchar(500) DEFAULT '',
  PRIMARY KEY (`dd_saup`, `dd_weibgu`, `dd_chart`, `dd_ymd`, `dd_dup`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- template
CREATE TABLE IF NOT EXISTS `ch` (
  `ch_auto` bigint NOT NULL AUTO_INCREMENT,
  `ch_saup` varchar(2) DEFAULT '',
  `ch_weibgu` varchar(1) DEFAULT '',
  `ch_chart` varchar(20) DEFAULT '',
  `ch_yuhyung` varchar(10) DEFAULT '',
  `ch_jinchal` varchar(10) DEFAULT '',
  `ch_ymd` varchar(8) DEFAULT '',
  `ch_gubun` varchar(2) DEFAULT '',
  `ch_yscode` varchar(20) DEFAULT '',
  `ch_dc` varchar(1) DEFAULT '',
  PRIMARY KEY (`ch_auto`),
  KEY `ch_chart` (`ch_chart`, `ch_ymd`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- template
CREATE TABLE IF NOT EXISTS `la` (
  `la_chauto` bigint NOT NULL DEFAULT 0,
  `la_values` varchar(200) DEFAULT '',
  `la_dc` varchar(1) DEFAULT '',
  PRIMARY KEY (`la_chauto`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- template
CREATE TABLE IF NOT EXISTS `jy` (
  `jy_saup` varchar(2) NOT NULL DEFAULT '',
  `jy_weibgu` varchar(1) NOT NULL DEFAULT '',
  `jy_chart` varchar(20) NOT NULL DEFAULT '',
  `jy_ymd` varchar(8) NOT NULL DEFAULT '',
  `jy_dup` int NOT NULL DEFAULT 0,
  `jy_yuhyung` varchar(10) DEFAULT '',
  `jy_jinchal` varchar(10) DEFAULT '',
  `jy_yscode` varchar(20) DEFAULT '',
  `jy_myung` varchar(200) DEFAULT '',
  `jy_hcode` varchar(20) DEFAULT '',
  `jy_mcode` varchar(20) DEFAULT '',
  `jy_wecode` varchar(20) DEFAULT '',
  `jy_ilto` varchar(20) DEFAULT '',
  `jy_haesu` varchar(20) DEFAULT '',
  `jy_chongto` varchar(20) DEFAULT '',
  `jy_yongbup` varchar(200) DEFAULT '',
  `jy_dpgubun` varchar(2) DEFAULT '',
  `jy_tewonyak` varchar(1) DEFAULT '',
  `jy_dc` varchar(1) DEFAULT '',
  PRIMARY KEY (`jy_saup`, `jy_weibgu`, `jy_chart`, `jy_ymd`, `jy_dup`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
