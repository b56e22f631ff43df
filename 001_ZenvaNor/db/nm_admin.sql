-- nm_admin: tenants, users, logins and the company registry shared by every company database.
-- Loaded by db/setup.sh. Every statement is idempotent (IF NOT EXISTS). No rows are seeded.
CREATE DATABASE IF NOT EXISTS nm_admin CHARACTER SET utf8mb4 COLLATE utf8mb4_unicode_ci;
USE nm_admin;

CREATE TABLE IF NOT EXISTS nm_tenants (
  tenant_key        VARCHAR(100) NOT NULL,
  active            TINYINT(1)   NOT NULL DEFAULT 1,
  max_users         INT          NULL,
  max_companies     INT          NULL,
  backup_plan       VARCHAR(20)  NULL,
  backup_expires_at DATETIME     NULL,
  PRIMARY KEY (tenant_key)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

CREATE TABLE IF NOT EXISTS nm_users (
  id                  INT          NOT NULL AUTO_INCREMENT,
  tenant_key          VARCHAR(100) NOT NULL,
  username            VARCHAR(100) NOT NULL,
  full_name           VARCHAR(200) NULL,
  password_hash       VARCHAR(255) NULL,
  role                VARCHAR(20)  NOT NULL DEFAULT 'user',
  active              TINYINT(1)   NOT NULL DEFAULT 1,
  email               VARCHAR(255) NULL,
  last_company_id     INT          NULL,
  perm_companias      TINYINT(1)   NOT NULL DEFAULT 0,
  perm_backup_restore TINYINT(1)   NOT NULL DEFAULT 0,
  perm_w2             TINYINT(1)   NOT NULL DEFAULT 0,
  PRIMARY KEY (id),
  UNIQUE KEY ux_users_tenant_username (tenant_key, username)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

CREATE TABLE IF NOT EXISTS nm_login_tokens (
  id         INT          NOT NULL AUTO_INCREMENT,
  tenant_key VARCHAR(100) NOT NULL,
  username   VARCHAR(100) NOT NULL,
  token_hash CHAR(64)     NOT NULL,
  expires_at DATETIME     NULL,
  revoked_at DATETIME     NULL,
  created_at DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
  PRIMARY KEY (id),
  KEY ix_login_tokens_hash (token_hash),
  KEY ix_login_tokens_user (tenant_key, username)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

CREATE TABLE IF NOT EXISTS nm_companies (
  id           INT          NOT NULL AUTO_INCREMENT,
  tenant_key   VARCHAR(100) NOT NULL,
  db_name      VARCHAR(64)  NOT NULL,
  display_name VARCHAR(200) NULL,
  active       TINYINT(1)   NOT NULL DEFAULT 1,
  created_at   DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
  PRIMARY KEY (id),
  UNIQUE KEY ux_companies_db_name (db_name),
  UNIQUE KEY ux_companies_id_tenant (id, tenant_key),
  KEY ix_companies_tenant (tenant_key, active)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

CREATE TABLE IF NOT EXISTS nm_user_companies (
  tenant_key        VARCHAR(100) NOT NULL,
  user_id           INT          NOT NULL,
  company_id        INT          NOT NULL,
  active            TINYINT(1)   NOT NULL DEFAULT 1,
  perm_trimestrales TINYINT(1)   NOT NULL DEFAULT 0,
  PRIMARY KEY (tenant_key, user_id, company_id),
  KEY ix_user_companies_user (user_id, company_id)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

CREATE TABLE IF NOT EXISTS nm_last_company (
  tenant_key VARCHAR(100) NOT NULL,
  username   VARCHAR(100) NOT NULL,
  db_name    VARCHAR(64)  NOT NULL,
  updated_at DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP ON UPDATE CURRENT_TIMESTAMP,
  PRIMARY KEY (tenant_key, username)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

CREATE TABLE IF NOT EXISTS nm_support_diagnostics (
  id            INT          NOT NULL AUTO_INCREMENT,
  diagnostic_db VARCHAR(64)  NOT NULL,
  source_db     VARCHAR(64)  NOT NULL,
  support_user  VARCHAR(100) NOT NULL,
  created_at    DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
  PRIMARY KEY (id),
  KEY ix_support_diag_db (diagnostic_db)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

CREATE TABLE IF NOT EXISTS nm_abs_tokens (
  id         INT      NOT NULL AUTO_INCREMENT,
  user_id    INT      NOT NULL,
  company_id INT      NOT NULL,
  token_hash CHAR(64) NOT NULL,
  expires_at DATETIME NOT NULL,
  created_at DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  PRIMARY KEY (id),
  KEY ix_abs_tokens_hash (token_hash)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

CREATE TABLE IF NOT EXISTS nm_licenses (
  id         INT          NOT NULL AUTO_INCREMENT,
  tenant_key VARCHAR(100) NOT NULL,
  email      VARCHAR(255) NULL,
  PRIMARY KEY (id),
  KEY ix_licenses_tenant (tenant_key)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

CREATE TABLE IF NOT EXISTS nm_backup_plans (
  company_id INT         NOT NULL,
  plan       VARCHAR(20) NOT NULL DEFAULT 'BASICO',
  retention  INT         NOT NULL DEFAULT 12,
  PRIMARY KEY (company_id)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

-- The same definition CrearEditarComp creates on first use (MRU list of opened companies).
CREATE TABLE IF NOT EXISTS nm_recent_companies (
  user_id     INT          NOT NULL,
  tenant_key  VARCHAR(100) NOT NULL,
  company_id  INT          NOT NULL,
  last_opened DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
  PRIMARY KEY (user_id, company_id),
  INDEX ix_recent_user (tenant_key, user_id, last_opened),
  CONSTRAINT fk_recent_company FOREIGN KEY (company_id, tenant_key) REFERENCES nm_companies (id, tenant_key) ON DELETE CASCADE
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

-- MultiUserManager: one row per running program (heartbeat every 30 s) ...
CREATE TABLE IF NOT EXISTS nm_sessions (
  session_id     CHAR(36)     NOT NULL,
  tenant_key     VARCHAR(100) NOT NULL DEFAULT '',
  username       VARCHAR(100) NOT NULL DEFAULT '',
  machine_name   VARCHAR(100) NOT NULL DEFAULT '',
  started_at     DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
  last_heartbeat DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
  PRIMARY KEY (session_id)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

-- ... and one row per record in use in a company (INSERT IGNORE relies on the primary key).
CREATE TABLE IF NOT EXISTS nm_record_locks (
  db_name      VARCHAR(64)  NOT NULL,
  lock_type    VARCHAR(30)  NOT NULL,
  record_key   VARCHAR(100) NOT NULL,
  session_id   CHAR(36)     NOT NULL,
  username     VARCHAR(100) NOT NULL DEFAULT '',
  machine_name VARCHAR(100) NOT NULL DEFAULT '',
  locked_at    DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
  PRIMARY KEY (db_name, lock_type, record_key),
  KEY ix_record_locks_session (session_id)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;
