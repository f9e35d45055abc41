-- The tables the program reads and writes. Dates are yyyyMMdd strings.

-- 運用設定 (operation options, one row a company)
CREATE TABLE M01_UNYO (
    KAISYA_CD   varchar(10) NOT NULL PRIMARY KEY,
    TEIKI_URI_OPTION       int NOT NULL DEFAULT 0,   -- 定期売上 1:あり
    URI_APPROVAL_DENPYO    int NOT NULL DEFAULT 0,   -- 売上の承認伝票 1:使う
    DENPYO_KENSAKU_INIT_ON int NOT NULL DEFAULT 0,   -- 伝票検索画面を開いたら検索 1:する
    KNSK_INIT_JIGYOU       int NOT NULL DEFAULT 0,   -- 検索画面の事業所の初期値 1:入力担当者の事業所
    DEN_SEARCH_TOP         int NOT NULL DEFAULT 0,   -- 伝票検索の表示件数の上限 0:なし
    KIKAKU_TITLE           varchar(20) NOT NULL DEFAULT '品名２'  -- 規格（品名２）の見出し
);

-- 操作ログ
CREATE TABLE C10_OPE_LOG (
    KAISYA_CD   varchar(10)  NOT NULL,
    TANMATU     varchar(50)  NOT NULL,
    INPMAN      varchar(10)  NOT NULL,
    PG_ID       varchar(10)  NOT NULL,
    LOG_TIME    timestamp    NOT NULL,
    SOUSA       varchar(50)  NOT NULL,
    NAIYOU      varchar(200) NOT NULL
);

-- 事業所
CREATE TABLE M21_JIGYOU (
    KAISYA_CD   varchar(10) NOT NULL,
    JIGYOU_CD   varchar(10) NOT NULL,
    JIGYOU_NM1  varchar(60) NOT NULL DEFAULT '',
    JIGYOU_NM2  varchar(60) NOT NULL DEFAULT '',
    JIGYOU_RM   varchar(20) NOT NULL DEFAULT '',
    SIYO_KBN    int         NOT NULL DEFAULT 1,
    PRIMARY KEY (KAISYA_CD, JIGYOU_CD)
);

-- 部課
CREATE TABLE M22_BUKA (
    KAISYA_CD   varchar(10) NOT NULL,
    BUKA_CD     varchar(10) NOT NULL,
    BUKA_NM1    varchar(60) NOT NULL DEFAULT '',
    BUKA_NM2    varchar(60) NOT NULL DEFAULT '',
    BUKA_RM     varchar(20) NOT NULL DEFAULT '',
    SIYO_KBN    int         NOT NULL DEFAULT 1,
    PRIMARY KEY (KAISYA_CD, BUKA_CD)
);

-- 担当者
CREATE TABLE M29_TANTO (
    KAISYA_CD   varchar(10) NOT NULL,
    TAN_CD      varchar(10) NOT NULL,
    TAN_NM1     varchar(60) NOT NULL DEFAULT '',
    TAN_NM2     varchar(60) NOT NULL DEFAULT '',
    TAN_RM      varchar(20) NOT NULL DEFAULT '',
    JIGYOU_CD   varchar(10) NOT NULL DEFAULT '',
    SIYO_KBN    int         NOT NULL DEFAULT 1,
    PRIMARY KEY (KAISYA_CD, TAN_CD)
);

-- 得意先
CREATE TABLE M32_TOKSK (
    KAISYA_CD   varchar(10) NOT NULL,
    TOKSK_CD    varchar(10) NOT NULL,
    TOKSK_NM1   varchar(60) NOT NULL DEFAULT '',
    TOKSK_NM2   varchar(60) NOT NULL DEFAULT '',
    TOKSK_RM    varchar(20) NOT NULL DEFAULT '',
    GAIKOKU_FL  int         NOT NULL DEFAULT 0,
    SIYO_KBN    int         NOT NULL DEFAULT 1,
    PRIMARY KEY (KAISYA_CD, TOKSK_CD)
);

-- 納入先
CREATE TABLE M33_NOUNYU (
    KAISYA_CD   varchar(10) NOT NULL,
    NOUNYU_CD   varchar(10) NOT NULL,
    NOUNYU_NM1  varchar(60) NOT NULL DEFAULT '',
    NOUNYU_NM2  varchar(60) NOT NULL DEFAULT '',
    NOUNYU_RM   varchar(20) NOT NULL DEFAULT '',
    SIYO_KBN    int         NOT NULL DEFAULT 1,
    PRIMARY KEY (KAISYA_CD, NOUNYU_CD)
);

-- 直送先
CREATE TABLE M34_CHOKUSO (
    KAISYA_CD   varchar(10) NOT NULL,
    CHOKUSO_CD  varchar(10) NOT NULL,
    CHOKUSO_NM1 varchar(60) NOT NULL DEFAULT '',
    CHOKUSO_NM2 varchar(60) NOT NULL DEFAULT '',
    CHOKUSO_RM  varchar(20) NOT NULL DEFAULT '',
    SIYO_KBN    int         NOT NULL DEFAULT 1,
    PRIMARY KEY (KAISYA_CD, CHOKUSO_CD)
);

-- 仕入先
CREATE TABLE M41_SIRSK (
    KAISYA_CD   varchar(10) NOT NULL,
    SIRSK_CD    varchar(10) NOT NULL,
    SIRSK_NM1   varchar(60) NOT NULL DEFAULT '',
    SIRSK_NM2   varchar(60) NOT NULL DEFAULT '',
    SIRSK_RM    varchar(20) NOT NULL DEFAULT '',
    SIYO_KBN    int         NOT NULL DEFAULT 1,
    PRIMARY KEY (KAISYA_CD, SIRSK_CD)
);

-- 商品
CREATE TABLE M51_HIN (
    KAISYA_CD   varchar(10) NOT NULL,
    HIN_CD      varchar(20) NOT NULL,
    HIN_NM1     varchar(60) NOT NULL DEFAULT '',
    HIN_NM2     varchar(60) NOT NULL DEFAULT '',
    HIN_RM      varchar(20) NOT NULL DEFAULT '',
    SIYO_KBN    int         NOT NULL DEFAULT 1,
    PRIMARY KEY (KAISYA_CD, HIN_CD)
);

-- 売上伝票
CREATE TABLE D11_URI_HD (
    KAISYA_CD   varchar(10)   NOT NULL,
    DATA_NO     int           NOT NULL,
    DEN_NO      int           NOT NULL,
    DEN_YMD     varchar(8)    NOT NULL,
    JIGYOU_CD   varchar(10)   NOT NULL DEFAULT '',
    BUKA_CD     varchar(10)   NOT NULL DEFAULT '',
    TAN_CD      varchar(10)   NOT NULL DEFAULT '',
    TOKSK_CD    varchar(10)   NOT NULL DEFAULT '',
    TOKSK_NM1   varchar(60)   NOT NULL DEFAULT '',
    TOKSK_NM2   varchar(60)   NOT NULL DEFAULT '',
    TOKSK_TNO   varchar(30)   NOT NULL DEFAULT '',
    NOUNYU_CD   varchar(10)   NOT NULL DEFAULT '',
    NOUNYU_NM1  varchar(60)   NOT NULL DEFAULT '',
    NOUNYU_NM2  varchar(60)   NOT NULL DEFAULT '',
    KENMEI      varchar(60)   NOT NULL DEFAULT '',
    TAX_PROC_FL int           NOT NULL DEFAULT 0,
    TEKI_NM1    varchar(60)   NOT NULL DEFAULT '',
    TEKI_NM2    varchar(60)   NOT NULL DEFAULT '',
    INPMAN      varchar(10)   NOT NULL DEFAULT '',
    KEIJO_FL    int           NOT NULL DEFAULT 0,   -- 計上 1:済
    APPROVAL_FL int           NOT NULL DEFAULT 16,  -- 承認状況 1:保留 2:申請中 4:差戻 16:承認済
    SIME_YMD    varchar(8)    NOT NULL DEFAULT '',  -- 請求締日（日が99なら月末）
    BUSYO_NM    varchar(60)   NOT NULL DEFAULT '',  -- 先方の部署名
    GOTANTOU    varchar(60)   NOT NULL DEFAULT '',  -- 先方担当者
    CHG_YMD     timestamp     NOT NULL DEFAULT CURRENT_TIMESTAMP,  -- 最終更新日時
    PRIMARY KEY (KAISYA_CD, DATA_NO)
);

CREATE TABLE D12_URI_BD (
    KAISYA_CD   varchar(10)   NOT NULL,
    DATA_NO     int           NOT NULL,
    LINE_NO     int           NOT NULL,
    HIN_CD      varchar(20)   NOT NULL DEFAULT '',
    HIN_NM1     varchar(60)   NOT NULL DEFAULT '',
    KIKAKU      varchar(60)   NOT NULL DEFAULT '',
    KIN         numeric(15,2) NOT NULL DEFAULT 0,
    IKKATUZEI   numeric(15,2) NOT NULL DEFAULT 0,
    BIKOU       varchar(60)   NOT NULL DEFAULT '',
    CHECK_MK    int           NOT NULL DEFAULT 0,
    JYU_NO      varchar(9)    NOT NULL DEFAULT '',  -- 受注No
    KYK_NO      varchar(9)    NOT NULL DEFAULT '',  -- 契約No
    PRIMARY KEY (KAISYA_CD, DATA_NO, LINE_NO)
);

-- 削除された売上伝票（ログ）：D11_URI_HD・D12_URI_BDと同じ列
CREATE TABLE D11_URI_HD_LOG (
    KAISYA_CD   varchar(10)   NOT NULL,
    DATA_NO     int           NOT NULL,
    DEN_NO      int           NOT NULL,
    DEN_YMD     varchar(8)    NOT NULL,
    JIGYOU_CD   varchar(10)   NOT NULL DEFAULT '',
    BUKA_CD     varchar(10)   NOT NULL DEFAULT '',
    TAN_CD      varchar(10)   NOT NULL DEFAULT '',
    TOKSK_CD    varchar(10)   NOT NULL DEFAULT '',
    TOKSK_NM1   varchar(60)   NOT NULL DEFAULT '',
    TOKSK_NM2   varchar(60)   NOT NULL DEFAULT '',
    TOKSK_TNO   varchar(30)   NOT NULL DEFAULT '',
    NOUNYU_CD   varchar(10)   NOT NULL DEFAULT '',
    NOUNYU_NM1  varchar(60)   NOT NULL DEFAULT '',
    NOUNYU_NM2  varchar(60)   NOT NULL DEFAULT '',
    KENMEI      varchar(60)   NOT NULL DEFAULT '',
    TAX_PROC_FL int           NOT NULL DEFAULT 0,
    TEKI_NM1    varchar(60)   NOT NULL DEFAULT '',
    TEKI_NM2    varchar(60)   NOT NULL DEFAULT '',
    INPMAN      varchar(10)   NOT NULL DEFAULT '',
    KEIJO_FL    int           NOT NULL DEFAULT 0,
    APPROVAL_FL int           NOT NULL DEFAULT 16,
    SIME_YMD    varchar(8)    NOT NULL DEFAULT '',
    BUSYO_NM    varchar(60)   NOT NULL DEFAULT '',
    GOTANTOU    varchar(60)   NOT NULL DEFAULT '',
    CHG_YMD     timestamp     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    PRIMARY KEY (KAISYA_CD, DATA_NO)
);

CREATE TABLE D12_URI_BD_LOG (
    KAISYA_CD   varchar(10)   NOT NULL,
    DATA_NO     int           NOT NULL,
    LINE_NO     int           NOT NULL,
    HIN_CD      varchar(20)   NOT NULL DEFAULT '',
    HIN_NM1     varchar(60)   NOT NULL DEFAULT '',
    KIKAKU      varchar(60)   NOT NULL DEFAULT '',
    KIN         numeric(15,2) NOT NULL DEFAULT 0,
    IKKATUZEI   numeric(15,2) NOT NULL DEFAULT 0,
    BIKOU       varchar(60)   NOT NULL DEFAULT '',
    CHECK_MK    int           NOT NULL DEFAULT 0,
    JYU_NO      varchar(9)    NOT NULL DEFAULT '',
    KYK_NO      varchar(9)    NOT NULL DEFAULT '',
    PRIMARY KEY (KAISYA_CD, DATA_NO, LINE_NO)
);

-- 起動中のプログラム：プログラムIDの排他（会社で一端末）と、表示中の画面（HWND、0:まだない）
CREATE TABLE C14_ACTIVE_PG (
    KAISYA_CD   varchar(10)  NOT NULL,
    PG_ID       varchar(10)  NOT NULL,
    TANID       varchar(50)  NOT NULL,   -- 端末名
    INPMAN      varchar(10)  NOT NULL DEFAULT '',
    PG_NM       varchar(60)  NOT NULL DEFAULT '',
    HWND        bigint       NOT NULL DEFAULT 0,
    START_TIME  timestamp    NOT NULL DEFAULT CURRENT_TIMESTAMP,
    PRIMARY KEY (KAISYA_CD, PG_ID)
);

-- 入金伝票
CREATE TABLE D71_NYUKN_HD (
    KAISYA_CD   varchar(10)   NOT NULL,
    DATA_NO     int           NOT NULL,
    DEN_NO      int           NOT NULL,
    DEN_YMD     varchar(8)    NOT NULL,
    JIGYOU_CD   varchar(10)   NOT NULL DEFAULT '',
    BUKA_CD     varchar(10)   NOT NULL DEFAULT '',
    TAN_CD      varchar(10)   NOT NULL DEFAULT '',
    TOKSK_CD    varchar(10)   NOT NULL DEFAULT '',
    TEKI_NM1    varchar(60)   NOT NULL DEFAULT '',
    TEKI_NM2    varchar(60)   NOT NULL DEFAULT '',
    INPMAN      varchar(10)   NOT NULL DEFAULT '',
    PRIMARY KEY (KAISYA_CD, DATA_NO)
);

CREATE TABLE D72_NYUKN_BD (
    KAISYA_CD   varchar(10)   NOT NULL,
    DATA_NO     int           NOT NULL,
    LINE_NO     int           NOT NULL,
    KIN         numeric(15,2) NOT NULL DEFAULT 0,
    ZEI         numeric(15,2) NOT NULL DEFAULT 0,
    BIKOU       varchar(60)   NOT NULL DEFAULT '',
    CHECK_MK    int           NOT NULL DEFAULT 0,
    PRIMARY KEY (KAISYA_CD, DATA_NO, LINE_NO)
);

-- 海外文書(発注)の共有設定 (one row a company, read by every terminal)
CREATE TABLE M02_DL46_KYOYU (
    KAISYA_CD           varchar(10) NOT NULL PRIMARY KEY,
    CONSIGNNEE_NM1      varchar(60) NOT NULL DEFAULT '',
    CONSIGNNEE_NM2      varchar(60) NOT NULL DEFAULT '',
    CONSIGNNEE_ADR1     varchar(60) NOT NULL DEFAULT '',
    CONSIGNNEE_ADR2     varchar(60) NOT NULL DEFAULT '',
    CONSIGNNEE_ADR3     varchar(60) NOT NULL DEFAULT '',
    CONSIGNNEE_ADR4     varchar(60) NOT NULL DEFAULT '',
    CONSIGNNEE_TEL      varchar(30) NOT NULL DEFAULT '',
    CONSIGNNEE_FAX      varchar(30) NOT NULL DEFAULT '',
    USE_SIGN_GAZO       int         NOT NULL DEFAULT 0,
    SUR_INJI_DEC_ZERO   int         NOT NULL DEFAULT 0,
    TANKA_INJI_DEC_ZERO int         NOT NULL DEFAULT 0,
    INJI_HIN_CD         int         NOT NULL DEFAULT 0,
    INJI_HIN_NM2        int         NOT NULL DEFAULT 0
);
