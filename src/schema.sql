-- The company data that every delivery note prints (one row).
CREATE TABLE IF NOT EXISTS 公司信息 (
    ID INT AUTO_INCREMENT PRIMARY KEY,
    公司名称 VARCHAR(200) NOT NULL DEFAULT '',
    公司简称 VARCHAR(100) NOT NULL DEFAULT '',
    公司地址 VARCHAR(200) NOT NULL DEFAULT '',
    公司邮编 VARCHAR(20) NOT NULL DEFAULT '',
    公司电话 VARCHAR(50) NOT NULL DEFAULT '',
    公司Logo VARCHAR(200) NOT NULL DEFAULT ''
) DEFAULT CHARSET = utf8mb4;
