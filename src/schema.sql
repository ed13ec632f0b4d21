CREATE TABLE IF NOT EXISTS log_job (
  id INT AUTO_INCREMENT PRIMARY KEY,
  content TEXT,
  addtime DATETIME
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS contract_info (
  id INT AUTO_INCREMENT PRIMARY KEY,
  company VARCHAR(255),
  total_money DECIMAL(18,2),
  write_time DATETIME,
  addtime DATETIME,
  content TEXT
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS globalemail (
  gm_id INT AUTO_INCREMENT PRIMARY KEY,
  gm_type VARCHAR(50),
  gm_title VARCHAR(255),
  gm_content TEXT,
  gm_time DATETIME
) DEFAULT CHARSET=utf8mb4;
